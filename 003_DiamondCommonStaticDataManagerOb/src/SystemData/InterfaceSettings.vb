' Holds one interface-setting row: ids linking it to a group, an interface type and a data type,
' several flags, and default values with help text. The constructors pass the row to the base
' class, and the override then copies eleven columns in sequence through the property setters.
' Each setter only stores its value, so the order of assignment matters only when a conversion
' fails. In that case, properties set before the failing column keep their values on the partly
' loaded object. The wire names keep the single-t spelling Setings, while the id property is
' InterfaceSettingsId.
Imports System.Data
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects
Imports Diamond.Common.Services
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel


Namespace SystemData

    <Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Class InterfaceSettings
        Inherits GenericDescriptionSystemObject

        ''' <summary>
        ''' The wire name uses the single-t spelling InterfaceSetingsId, while the property is
        ''' InterfaceSettingsId. Renaming the wire side affects clients, and renaming the property
        ''' affects callers.
        ''' </summary>
        <DataMember(Name:="InterfaceSetingsId")> _
        Private m_InterfaceSetingsId As Integer

        ''' <summary>
        ''' Here the wire name, the field and the property all use InterfaceSetingsGroupId.
        ''' </summary>
        <DataMember(Name:="InterfaceSetingsGroupId")> _
        Private m_InterfaceSetingsGroupId As Integer

        <DataMember(Name:="InterfaceTypeId")> _
        Private m_InterfaceTypeId As Integer

        ''' <summary>
        ''' Flag fields are each serialized under their own Name and are loaded from separate
        ''' bit-like columns.
        ''' </summary>
        <DataMember(Name:="AgencyBased")> _
        Private m_AgencyBased As Boolean

        <DataMember(Name:="IsDynamic")> _
        Private m_IsDynamic As Boolean

        <DataMember(Name:="DataTypeId")> _
        Private m_DataTypeId As Integer

        ''' <summary>
        ''' This field is declared before the default values but loaded after them. Since the
        ''' setters are independent, that order has no effect on the result.
        ''' </summary>
        <DataMember(Name:="FileDirectionOutput")> _
        Private m_FileDirectionOutput As Boolean

        <DataMember(Name:="DefaultProductionValue")> _
        Private m_DefaultProductionValue As String

        <DataMember(Name:="DefaultTestValue")> _
        Private m_DefaultTestValue As String

        ''' <summary>
        ''' This holds help text from help_dscr and is kept separate from the inherited Description.
        ''' </summary>
        <DataMember(Name:="HelpDescription")> _
        Private m_HelpDescription As String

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
            ' This is loaded through the property InterfaceSettingsId, which writes
            ' m_InterfaceSetingsId.
            InterfaceSettingsId = dr("interfacesettings_id")
            InterfaceSetingsGroupId = dr("interfacesettingsgroup_id")
            InterfaceTypeId = dr("interfacetype_id")
            ' The Boolean columns follow VB conversion rules: a non-zero number gives True, and
            ' DBNull throws InvalidCastException.
            AgencyBased = dr("agency_based")
            IsDynamic = dr("is_dynamic")
            DataTypeId = dr("datatype_id")
            ' The string columns are assigned without ToString, so a DBNull value throws
            ' InvalidCastException in VB's conversion to String. These columns must therefore be
            ' non-null.
            DefaultProductionValue = dr("default_production_value")
            DefaultTestValue = dr("default_test_value")
            FileDirectionOutput = dr("file_direction_output")
            ' help_dscr must be non-null for the same reason as the default values.
            HelpDescription = dr("help_dscr")
            ' This is the last column read, so a failure here leaves every other property already
            ' set.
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

        Public Property InterfaceSetingsGroupId() As Integer
            Get
                Return m_InterfaceSetingsGroupId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceSetingsGroupId = Value
            End Set
        End Property

        Public Property InterfaceTypeId() As Integer
            Get
                Return m_InterfaceTypeId
            End Get
            Set(ByVal Value As Integer)
                m_InterfaceTypeId = Value
            End Set
        End Property

        Public Property AgencyBased() As Boolean
            Get
                Return m_AgencyBased
            End Get
            Set(ByVal Value As Boolean)
                m_AgencyBased = Value
            End Set
        End Property

        Public Property IsDynamic() As Boolean
            Get
                Return m_IsDynamic
            End Get
            Set(ByVal Value As Boolean)
                m_IsDynamic = Value
            End Set
        End Property

        Public Property DataTypeId() As Integer
            Get
                Return m_DataTypeId
            End Get
            Set(ByVal Value As Integer)
                m_DataTypeId = Value
            End Set
        End Property

        Public Property FileDirectionOutput() As Boolean
            Get
                Return m_FileDirectionOutput
            End Get
            Set(ByVal value As Boolean)
                m_FileDirectionOutput = value
            End Set
        End Property

        Public Property DefaultProductionValue() As String
            Get
                Return m_DefaultProductionValue
            End Get
            Set(ByVal Value As String)
                m_DefaultProductionValue = Value
            End Set
        End Property

        Public Property DefaultTestValue() As String
            Get
                Return m_DefaultTestValue
            End Get
            Set(ByVal Value As String)
                m_DefaultTestValue = Value
            End Set
        End Property

        Public Property HelpDescription() As String
            Get
                Return m_HelpDescription
            End Get
            Set(ByVal Value As String)
                m_HelpDescription = Value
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
