Option Explicit On   
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record pairing a use code type id with a vehicle rating type id. The DataContract
    ''' namespace is part of the wire contract.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class UseCodeType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' DataContractSerializer builds instances without calling constructors, so setup
            ' placed here never runs for deserialized objects.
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
        ''' Load from DataRow is specific to the UseCodeType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            'the data in the DataRow will completely fill the objcet - nothing
            'in the DataRow will relate to the base object.
            Me.UseCodeTypeId = CType(dr("usecodetype_id"), Integer)
            ' A NULL vehicleratingtype_id throws InvalidCastException after UseCodeTypeId is
            ' already set, leaving the object partly loaded.
            Me.VehicleRatingTypeId = CType(dr("vehicleratingtype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' Each Name here is the element other services see, and changing one breaks exchange with
        ''' them.
        ''' </summary>
        <DataMember(Name:="UseCodeTypeId")> _
        Private m_UseCodeTypeId As Integer

        Public Property UseCodeTypeId() As Integer
            Get
                Return Me.m_UseCodeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_UseCodeTypeId = value
            End Set
        End Property

        <DataMember(Name:="VehicleRatingTypeId")> _
        Private m_VehicleRatingTypeId As Integer

        Public Property VehicleRatingTypeId() As Integer
            Get
                Return Me.m_VehicleRatingTypeId
            End Get
            Set(ByVal value As Integer)
                Me.m_VehicleRatingTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'UseCodeType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
