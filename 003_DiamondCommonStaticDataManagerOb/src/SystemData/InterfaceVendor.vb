' Holds an interface vendor's id and its IsImplementation flag as a serializable static-data
' object. A DataRow or DataRowView reaches the base constructor. LoadObjectSpecificFromDataRow
' then reads interfacevendor_id and is_implementation into the two fields behind their properties.
' The contract name InterfaceVendor_SystemData differs from the class name.
Imports System.Runtime.Serialization

Namespace SystemData
    ''' -----------------------------------------------------------------------------
    ''' Project : Diamond.Common.StaticDataManager
    ''' Class   : Objects.SystemData.InterfaceVendor
    ''' 
    ''' -----------------------------------------------------------------------------
    ''' <summary>
    ''' Static Data object representing system_data.interfacevendors table.
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' -----------------------------------------------------------------------------
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="InterfaceVendor_SystemData")> _
    Public Class InterfaceVendor
        Inherits GenericDescriptionSystemObject

#Region " Private Members "
        <DataMember(Name:="InterfaceVendorId")> Private m_InterfaceVendorId As Integer
        <DataMember(Name:="IsImplementation")> Private m_IsImplementation As Boolean
#End Region

#Region " Interface "
        ''' <summary>
        ''' Leaves the id at 0 and the flag False.
        ''' </summary>
        Public Sub New()
        End Sub

#Region "Constructors by DataRowView/DataRow"
        ''' <summary>
        ''' Passes drv.Row, so a view and its row give the same result.
        ''' </summary>
        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub
#End Region

        ''' <summary>
        ''' Loads object values from DataRow
        ''' </summary>
        ''' <param name="dr"></param>
        ''' <remarks></remarks>
        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            ' Both columns convert implicitly. interfacevendor_id becomes an Integer.
            ' is_implementation becomes a Boolean, where a numeric 0 gives False and 1 gives True.
            ' DBNull in either column throws InvalidCastException.
            Me.InterfaceVendorId = dr.Item("interfacevendor_id")
            Me.IsImplementation = dr.Item("is_implementation")
        End Sub

#Region " Public Properties "

        Public Property InterfaceVendorId() As Integer
            Get
                Return m_InterfaceVendorId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceVendorId = Value
            End Set
        End Property

        Public Property IsImplementation() As Boolean
            Get
                Return m_IsImplementation
            End Get
            Set(ByVal Value As Boolean)
                m_IsImplementation = Value
            End Set
        End Property

#End Region

#End Region
    End Class
End Namespace
