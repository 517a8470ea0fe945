Option Explicit On   
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record for a vehicle annual miles type. It holds the id plus Code, InterfaceCode
    ''' and UploadDescription strings.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class VehicleAnnualMilesType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' No constructor runs when DataContractSerializer rebuilds this object, so setup added
            ' here is skipped for received copies.
            MyBase.New()
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRowView object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="drv">A System.Data.DataRowView representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal drv As System.Data.DataRowView)
            MyBase.New(drv)
        End Sub

        ''' <summary>
        ''' Constructor that takes a System.Data.DataRow object and 
        ''' dumps the data to the matching fields in the object.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Public Sub New(ByVal dr As System.Data.DataRow)
            MyBase.New(dr)
        End Sub

        ''' <summary>
        ''' Load from DataRow is specific to the VehicleAnnualMilesType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            'the data in the DataRow will completely fill the objcet - nothing
            'in the DataRow will relate to the base object.
            Me.VehicleAnnualMilesTypeId = CType(dr("vehicleannualmilestype_id"), Integer)
            ' ToString turns a NULL code into an empty string, so Code is never Nothing after a
            ' load. The two reads below follow the same rule.
            Me.Code = dr("code").ToString
            Me.InterfaceCode = dr("interfacecode").ToString
            ' Only the id read can fail on a NULL value. These string reads fail only when their
            ' column is absent, with ArgumentException.
            Me.UploadDescription = dr("upload_dscr").ToString
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Each Name here is the element other services exchange, and changing one breaks them.
        ''' </summary>
        <DataMember(Name:="VehicleAnnualMilesTypeId")> _
        Private m_VehicleAnnualMilesTypeId As Integer

        Public Property VehicleAnnualMilesTypeId() As Integer
            Get
                Return Me.m_VehicleAnnualMilesTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_VehicleAnnualMilesTypeId = value
            End Set
        End Property

        <DataMember(Name:="Code")> _
        Private m_Code As String

        Public Property Code() As String
            Get
                Return Me.m_Code
            End Get
            Set(ByVal value As String)
                Me.m_Code = value
            End Set
        End Property

        <DataMember(Name:="InterfaceCode")> _
        Private m_InterfaceCode As String

        Public Property InterfaceCode() As String
            Get
                Return Me.m_InterfaceCode
            End Get
            Set(ByVal value As String)
                Me.m_InterfaceCode = value
            End Set
        End Property

        <DataMember(Name:="UploadDescription")> _
        Private m_UploadDescription As String

        Public Property UploadDescription() As String
            Get
                Return Me.m_UploadDescription
            End Get
            Set(ByVal value As String)
                Me.m_UploadDescription = value
            End Set
        End Property

#End Region 'Properties

    End Class 'VehicleAnnualMilesType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
