Option Explicit On
Option Strict On

Imports System.Runtime.Serialization

Namespace VersionData
    ''' <summary>
    ''' Reference record holding only a theft installation type id. The DataContract namespace is
    ''' part of the wire contract and must match the other services.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class TheftInstallationType
        Inherits GenericVersionObject

#Region " Constructors "

        ''' <summary>
        ''' Constructor
        ''' </summary>
        ''' <remarks>
        ''' </remarks>
        Public Sub New()
            ' Deserialization through DataContractSerializer skips every constructor, so nothing
            ' added here runs for objects received over the wire.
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
        ''' Load from DataRow is specific to the TheftInstallationType.
        ''' </summary>
        ''' <param name="dr">A System.Data.DataRow representing
        ''' the data to be loaded into the object.</param>
        ''' <remarks>
        ''' </remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            'the data in the DataRow will completely fill the objcet - nothing
            'in the DataRow will relate to the base object.
            Me.TheftInstallationTypeId = CType(dr("theftinstallationtype_id"), Integer)
        End Sub

#End Region 'Constructors

#Region " Properties "

        ''' <summary>
        ''' The data contract names this member by the Name given here, and changing it breaks
        ''' exchange with services using the old name. The field name itself still matters to
        ''' formatters that go by Serializable.
        ''' </summary>
        <DataMember(Name:="TheftInstallationTypeId")> _
        Private m_TheftInstallationTypeId As Integer

        Public Property TheftInstallationTypeId() As Integer
            Get
                Return Me.m_TheftInstallationTypeId
            End Get

            Set(ByVal value As Integer)
                Me.m_TheftInstallationTypeId = value
            End Set
        End Property

#End Region 'Properties

    End Class 'TheftInstallationType
End Namespace 'Diamond.Common.StaticDataManager.Objects.VersionData
