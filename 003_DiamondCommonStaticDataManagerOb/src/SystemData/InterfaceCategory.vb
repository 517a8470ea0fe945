' Represents one interface-category row with an Integer id and an implementation flag. The row
' reaches the base class through the constructors, and the override reads both type-specific
' columns.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    ''' <summary>
    ''' The explicit contract Name InterfaceCategory_SystemData replaces the class name on the wire,
    ''' so clients and known-type lists see that name instead of InterfaceCategory.
    ''' </summary>
    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="InterfaceCategory_SystemData")> _
    Public Class InterfaceCategory
        Inherits GenericDescriptionSystemObject

        <DataMember(Name:="InterfaceCategoryId")> _
        Private m_InterfaceCategoryId As Integer

        ''' <summary>
        ''' The flag is serialized under IsImplementation, and in the contract it is a separate
        ''' member from the id.
        ''' </summary>
        <DataMember(Name:="IsImplementation")> _
        Private m_IsImplementation As Boolean

        Public Sub New()
            MyBase.New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As System.Data.DataRow)
            ' A DBNull id throws InvalidCastException.
            InterfaceCategoryId = dr("interfacecategory_id")
            ' Under the implicit Boolean conversion, a bit column gives its own value and a number
            ' gives True when non-zero. A DBNull throws InvalidCastException.
            IsImplementation = dr("is_implementation")
        End Sub

        Public Property InterfaceCategoryId() As Integer
            Get
                Return m_InterfaceCategoryId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceCategoryId = Value
            End Set
        End Property

        Public Property IsImplementation() As Boolean
            Get
                Return m_IsImplementation
            End Get
            Set(ByVal value As Boolean)
                m_IsImplementation = value
            End Set
        End Property

    End Class

End Namespace
