' Holds one interface-settings-group row with an Integer group id and an implementation flag. Both
' are read by the override after the constructor passes the row to the base class.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InterfaceGroup
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The wire name InterfaceGroupId differs from the field and property name
        ''' InterfaceSettingsGroupId: clients use the wire name, and code uses the property.
        ''' </summary>
        <DataMember(Name:="InterfaceGroupId")> _
        Private m_InterfaceSettingsGroupId As Integer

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
            ' This reads the same column name that InterfaceSettings loads into
            ' InterfaceSetingsGroupId, so the two values can be matched.
            InterfaceSettingsGroupId = dr("interfacesettingsgroup_id")
            ' A DBNull throws InvalidCastException, and any non-zero number reads as True.
            IsImplementation = dr("is_implementation")
        End Sub

        Public Property InterfaceSettingsGroupId() As Integer
            Get
                Return m_InterfaceSettingsGroupId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceSettingsGroupId = Value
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
