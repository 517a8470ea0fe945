' Holds one InterfaceConfigSettings row: a setting value tied to an interface configuration,
' setting and environment, plus agency, type and description columns. It also carries a nested
' InterfaceSetting that is serialized but has no column mapping. It derives from
' InterfaceSettingWithValue and overrides the id, environment and Value properties so they are
' backed by this class's own mapped fields. The nested detail is exposed through the overridden
' Children property, which is built on first use and never serialized. Serialization callbacks
' turn blank strings into Nothing while writing, then restore String.Empty afterwards and after
' reading.
Imports System.Runtime.Serialization


Namespace Objects.ThirdParty

'Table Structure Info
'--------------------
'interfaceconfig_id      |int(32)        |h
'interfacesettings_id    |int(32)        |h
'environment_id          |int(32)        |h
'agency_id               |int(32)        |h
'interfacesettings_value |varchar(1000)  |h
'interfacesettingstype_id|int(32)        |h
'dscr                    |varchar(100)   |h
'--------------------

''' <summary>
'''     Represents configuration for interface settings across the company, state, lob.
''' </summary>
''' <remarks>
'''     Inherits From: InsObject
'''     Implements: ICloneable
''' 
'''     Table Name: InterfaceConfigSettings
''' </remarks>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable(), _
Attributes.DataTable("Connection_Company", "InterfaceConfigSettings", "", "interfaceconfig_id", "interfacesettings_id", "environment_id")> _
<KnownType(GetType(InterfaceSetting))>
Public Class InterfaceConfigSettings
    Inherits InterfaceSettingWithValue 'we need only the value

#Region "Variable Declarations"

    ''' <summary>
    '''     the 'InterfaceConfigId' is unique identifier for current Configuration
    ''' </summary>
    <DataMember(name:="InterfaceConfigId", EmitDefaultValue:=False), Attributes.DataField("interfaceconfig_id")> _
    Protected m_InterfaceConfigId As Integer

    ''' <summary>
    '''     Interface setting id.
    ''' </summary>
    <DataMember(name:="InterfaceSettingsId", EmitDefaultValue:=False), Attributes.DataField("interfacesettings_id")> _
    Protected m_InterfaceSettingsId As Integer

    ''' <summary>
    '''     The environment for current Third Party connection.
    ''' </summary>
    <DataMember(name:="EnvironmentId", EmitDefaultValue:=False), Attributes.DataField("environment_id")> _
    Protected m_EnvironmentId As Integer

    ''' <summary>
    '''     Agency id.
    ''' </summary>
    <DataMember(name:="AgencyId", EmitDefaultValue:=False), Attributes.DataField("agency_id", True)> _
    Protected m_AgencyId As Integer

    ''' <summary>
    '''     Setting value.
    ''' </summary>
    <DataMember(name:="Value", EmitDefaultValue:=False), Attributes.DataField("interfacesettings_value")> _
    Protected m_Value As String = String.Empty

    ''' <summary>
    '''     Interface setting id.
    ''' </summary>
    <DataMember(name:="InterfaceSettingsTypeId", EmitDefaultValue:=False), Attributes.DataField("interfacesettingstype_id", True)> _
    Protected m_InterfaceSettingsTypeId As Integer

    ''' <summary>
    '''     Setting description.
    ''' </summary>
    <DataMember(name:="Description", EmitDefaultValue:=False), Attributes.DataField("dscr", True)> _
    Protected m_Description As String

    ''' <summary>
    '''     Setting description.
    ''' </summary>
    <DataMember(name:="SettingDetail", EmitDefaultValue:=False)> _
    Protected m_SettingDetail As InterfaceSetting

    ''' <summary>
    '''     Confirms that current Third Party connection uses current setting.
    ''' </summary>
    <DataMember(name:="IsConfirmed", EmitDefaultValue:=False), Attributes.DataField("is_confirmed")> _
    Protected m_IsConfirmed As Boolean

    ''' <summary>
    ''' Marked NonSerialized and without a DataMember, so this cache is Nothing after any
    ''' deserialization and is rebuilt by the Children getter on first access.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of InterfaceConfigSettings)

#End Region

#Region "Properties"

    ''' <summary>
    ''' Overrides the base property so reads and writes use this class's mapped interfaceconfig_id
    ''' field; InterfaceSettingsId, EnvironmentId and Value follow the same pattern.
    ''' </summary>
    Public Overrides Property InterfaceConfigId As Integer
        Get
            Return m_InterfaceConfigId
        End Get
        Set(value As Integer)
            SetFieldValue(m_InterfaceConfigId, value, "InterfaceConfigId", True)
        End Set
    End Property

    Public Overrides Property InterfaceSettingsId As Integer
        Get
            Return m_InterfaceSettingsId
        End Get
        Set(value As Integer)
            SetFieldValue(m_InterfaceSettingsId, value, "InterfaceSettingsId", True)
        End Set
    End Property

    Public Overrides Property EnvironmentId As Integer
        Get
            Return m_EnvironmentId
        End Get
        Set(value As Integer)
            SetFieldValue(m_EnvironmentId, value, "EnvironmentId", True)
        End Set
    End Property

    Public Property AgencyId As Integer
        Get
            Return m_AgencyId
        End Get
        Set(value As Integer)
            SetFieldValue(m_AgencyId, value, "AgencyId", True)
        End Set
    End Property

    ''' <summary>
    ''' m_Value starts as String.Empty, whereas m_Description starts as Nothing, so Description can
    ''' return Nothing until it is set or the object goes through serialization.
    ''' </summary>
    Public Overrides Property Value As String
        Get
            Return m_Value
        End Get
        Set(value As String)
            SetFieldValue(m_Value, value, "Value", True)
        End Set
    End Property

    Public Property InterfaceSettingsTypeId As Integer
        Get
            Return m_InterfaceSettingsTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_InterfaceSettingsTypeId, value, "InterfaceSettingsTypeId", True)
        End Set
    End Property

    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(m_Description, value, "Description", True)
        End Set
    End Property

    ''' <summary>
    ''' The getter creates an empty InterfaceSetting on first read and stores it without
    ''' SetFieldValue, so it never returns Nothing. m_SettingDetail has no DataField attribute, so
    ''' this value travels only through serialization and the Children entry.
    ''' </summary>
    Public Property SettingDetail As InterfaceSetting
        Get
            If m_SettingDetail Is Nothing Then
                m_SettingDetail = New InterfaceSetting()
            End If
            Return m_SettingDetail
        End Get
        Set(value As InterfaceSetting)
            SetFieldValue(m_SettingDetail, value, "SettingDetail", True)
        End Set
    End Property

    Public Property IsConfirmed As Boolean
        Get
            Return m_IsConfirmed
        End Get
        Set(value As Boolean)
            SetFieldValue(m_IsConfirmed, value, "IsConfirmed", True)
        End Set
    End Property

    ''' <summary>
    ''' The first call wraps MyBase.Children in a typed Children collection and registers
    ''' "SettingDetail" with a getter and a setter lambda; later calls return that same instance.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of InterfaceConfigSettings)(MyBase.Children)
                ' The getter lambda reads through the SettingDetail property, so it yields the
                ' lazily created InterfaceSetting rather than Nothing. The setter lambda goes
                ' through SetFieldValue like any other assignment.
                m_Children.Add(Of InterfaceSetting)("SettingDetail", Function(x) x.SettingDetail, Sub(x, y) x.SettingDetail = y)
            End If
            Return m_Children
        End Get
    End Property
#End Region

#Region "Serialization Event Handlers"
    'This region must be identical in all classes/structures
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Whitespace-only Value or Description becomes Nothing so EmitDefaultValue False omits it;
        ' a Description of "  " is therefore String.Empty once OnSerializedMethod runs.
        If String.IsNullOrWhiteSpace(m_Value) Then m_Value = Nothing
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
    End Sub

    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Both strings are reset to String.Empty after writing, including a Description that was
        ' Nothing before serialization began.
        If m_Value Is Nothing Then m_Value = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
    End Sub

    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Members absent from the input stay Nothing because initializers are skipped on
        ' deserialization; both are set to String.Empty here.
        If m_Value Is Nothing Then m_Value = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty

    End Sub

#End Region


End Class 'InterfaceConfigSettings

End Namespace 'ThirdParty
