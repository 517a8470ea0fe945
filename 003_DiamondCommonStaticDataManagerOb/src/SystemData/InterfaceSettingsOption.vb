' Represents one option row for an interface setting. It holds its own options id, the
' interfacesettings_id it carries, and an implementation flag, all read by the override after the
' constructor passes the row to the base class.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InterfaceSettingsOption
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The wire name InterfaceSetingsId matches the contract member InterfaceSettings uses for
        ''' its id, while the property here is InterfaceSettingsId.
        ''' </summary>
        <DataMember(Name:="InterfaceSetingsId")> _
        Private m_InterfaceSetingsId As Integer

        ''' <summary>
        ''' The options id uses the plural Options in its wire name, field and property alike.
        ''' </summary>
        <DataMember(Name:="InterfaceSettingsOptionsId")> _
        Private m_InterfaceSettingsOptionsId As Integer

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
            ' This reads the same column InterfaceSettings reads as its own id, so an option can
            ' be matched to a setting by comparing their InterfaceSettingsId values.
            InterfaceSettingsId = dr("interfacesettings_id")
            ' A DBNull or non-numeric options id throws InvalidCastException.
            InterfaceSettingsOptionsId = dr("interfacesettingsoptions_id")
            ' A DBNull flag throws InvalidCastException, and any non-zero number reads as True.
            IsImplementation = dr("is_implementation")
        End Sub

        Public Property InterfaceSettingsId() As Integer
            Get
                Return m_InterfaceSetingsId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceSetingsId = Value
            End Set
        End Property

        Public Property InterfaceSettingsOptionsId() As Integer
            Get
                Return m_InterfaceSettingsOptionsId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceSettingsOptionsId = Value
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
