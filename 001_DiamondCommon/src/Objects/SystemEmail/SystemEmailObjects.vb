' Three data classes for system email settings, each mapped to a table through the DataLoader,
' DataTable and DataField attributes and exchanged as data contracts. Configuration holds one
' email definition and owns two child collections, Addresses and Options, which are created on
' first access; its ToAddress and FromAddress properties are derived from Addresses by the
' extension functions in the Extensions module. OptionType is a read-only description of an
' option, and ServerListItem holds the connection and login details of a mail server. Each class
' uses the same three serialization callbacks: blank strings become Nothing just before writing,
' and Nothing becomes an empty string again afterwards and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.SystemEmail
Imports Diamond.Common.Enums
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Codelookup
Imports Diamond.Common.Services.Messages

Namespace Objects.SystemEmail

#Region "Configuration"

	''' <summary>
	''' Configuration object class
	''' </summary>
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "SystemEmailConfiguration")>
	<DataTable("Connection_Company", "SystemEmailConfiguration", "systememailtype_id")>
	<DataFieldMissing("added_date")>
	<KnownType(GetType(ConfigurationAddressListItem))>
	<KnownType(GetType(ConfigurationOptionType))>
	Partial Public Class Configuration

		Inherits InsTableObject

		''' <summary>
		''' Unlike ServerListItem, the string fields are not pre-set here, so they stay Nothing
		''' until assigned, deserialized or passed through a serialization callback.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		#Region "Database Fields"

		''' <summary>
		''' Row identifier; Clear sets it explicitly to 0.
		''' </summary>
		<DataField("systememailconfiguration_id")>
		<DataMember(Name:="SystemEmailConfigurationId", EmitDefaultValue:=False)>
		Protected m_SystemEmailConfigurationId As Integer

		''' <summary>
		''' The Configuration Validate extension rejects a value of 0 or any value not defined in
		''' SystemEmailType, and several address rules (To and From requirements) switch on it.
		''' </summary>
		<DataField("systememailtype_id")>
		<DataMember(Name:="SystemEmailTypeId", EmitDefaultValue:=False)>
		Protected m_SystemEmailTypeId As Integer

		''' <summary>
		''' Validation treats any value of 0 or less as a missing email server.
		''' </summary>
		<DataField("systememailserverlist_id")>
		<DataMember(Name:="SystemEmailServerListId", EmitDefaultValue:=False)>
		Protected m_SystemEmailServerListId As Integer

		''' <summary>
		''' Required by validation: an empty or Nothing value fails through SafeLength = 0.
		''' </summary>
		<DataField("dscr")>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String

		<DataField("is_body_html")>
		<DataMember(Name:="IsBodyHTML", EmitDefaultValue:=False)>
		Protected m_IsBodyHTML As Boolean

		''' <summary>
		''' When True, address validation no longer demands at least one active To address for email
		''' types outside the exempt list.
		''' </summary>
		<DataField("use_dynamic_to_address")>
		<DataMember(Name:="UseDynamicToAddress", EmitDefaultValue:=False)>
		Protected m_UseDynamicToAddress As Boolean

		<DataField("body_template")>
		<DataMember(Name:="BodyTemplate", EmitDefaultValue:=False)>
		Protected m_BodyTemplate As String

		<DataField("active")>
		<DataMember(Name:="Active", EmitDefaultValue:=False)>
		Protected m_Active As Boolean

		<DataField("systememailprioritytype_id")>
		<DataMember(Name:="PriorityTypeId", EmitDefaultValue:=False)>
		Protected m_PriorityTypeId As Integer

		<DataField("message_subject")>
		<DataMember(Name:="Subject", EmitDefaultValue:=False)>
		Protected m_Subject As String
		''' <summary>
		''' No DataField attribute, unlike the fields above, so this collection travels only as a
		''' data member and is filled separately from the table row.
		''' </summary>
		<DataMember(Name:="Addresses", EmitDefaultValue:=False)>
		Private m_Addresses As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem)
		''' <summary>
		''' Same handling as m_Addresses; option validation and IsOptionEnabled read this
		''' collection.
		''' </summary>
		<DataMember(Name:="Options", EmitDefaultValue:=False)>
		Private m_Options As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationOptionType)

		#End Region

		#Region "Properties"

		Public Property SystemEmailConfigurationId() As Integer
			Get
				Return m_SystemEmailConfigurationId
			End Get
			Set(ByVal value As Integer)
				' Every setter goes through the base SetFieldValue with the property name, rather
				' than assigning the field directly, so the base class sees each change.
				MyBase.SetFieldValue(Of Integer)(m_SystemEmailConfigurationId, value, "SystemEmailConfigurationId", True)
			End Set
		End Property

		Public Property SystemEmailTypeId() As Integer
			Get
				Return m_SystemEmailTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_SystemEmailTypeId, value, "SystemEmailTypeId", True)
			End Set
		End Property

		Public Property SystemEmailServerListId() As Integer
			Get
				Return m_SystemEmailServerListId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_SystemEmailServerListId, value, "SystemEmailServerListId", True)
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_Description, value, "Description", True)
			End Set
		End Property

		Public Property IsBodyHTML() As Boolean
			Get
				Return m_IsBodyHTML
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_IsBodyHTML, value, "IsBodyHTML", True)
			End Set
		End Property

		Public Property UseDynamicToAddress() As Boolean
			Get
				Return m_UseDynamicToAddress
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_UseDynamicToAddress, value, "UseDynamicToAddress", True)
			End Set
		End Property

		Public Property BodyTemplate() As String
			Get
				Return m_BodyTemplate
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_BodyTemplate, value, "BodyTemplate", True)
			End Set
		End Property

		Public Property Active() As Boolean
			Get
				Return m_Active
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_Active, value, "Active", True)
			End Set
		End Property

		Public Property PriorityTypeId() As Integer
			Get
				Return m_PriorityTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_PriorityTypeId, value, "PriorityTypeId", True)
			End Set
		End Property

		Public Property Subject() As String
			Get
				Return m_Subject
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_Subject, value, "Subject", True)
			End Set
		End Property

		''' <summary>
		''' Created on first read, so callers and the extension methods never get Nothing here; a
		''' deserialized object with no Addresses member still gets an empty collection the first
		''' time this is read.
		''' </summary>
		Public ReadOnly Property Addresses As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem)
			Get
				If (m_Addresses Is Nothing) Then
					m_Addresses = New InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationAddressListItem)()
				End If
				Return m_Addresses
			End Get
		End Property

		''' <summary>
		''' Same lazy creation as Addresses; IsOptionEnabled on an empty collection returns False.
		''' </summary>
		Public ReadOnly Property Options As InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationOptionType)
			Get
				If (m_Options Is Nothing) Then
					m_Options = New InsCollection(Of Diamond.Common.Objects.SystemEmail.ConfigurationOptionType)()
				End If
				Return m_Options
			End Get
		End Property

		Public ReadOnly Property ToAddress() As String
			Get
				Return Addresses.GetEmailAddresses(Diamond.Common.Enums.SystemEmail.AddressType.To)
			End Get
		End Property

		''' <summary>
		''' Returns only the first active From address, or String.Empty when there is none;
		''' validation treats more than one active From address as an error.
		''' </summary>
		Public ReadOnly Property FromAddress() As String
			Get
				Return Addresses.GetEmailAddress(Diamond.Common.Enums.SystemEmail.AddressType.From)
			End Get
		End Property

        #End Region

		''' <summary>
		''' Resets the object field by field through the property setters, so each change still
		''' passes through SetFieldValue. Reading Addresses and Options first creates them if
		''' needed, then empties them.
		''' </summary>
		Public Sub Clear()

            'Base class...
            Active = False
            ' AddedDate, LastModifiedDate and PCAddedDate come from the base class.
            AddedDate = Nothing
            'Addresses
            Addresses.Clear()
            BodyTemplate = Nothing
            Description = Nothing
            IsBodyHTML = False
            LastModifiedDate = Nothing
            'Options
            Options.Clear()
            PCAddedDate = Nothing
            ' Assigning Nothing to an Integer property stores 0, so this and the two id lines
            ' below reset to 0 just like SystemEmailConfigurationId.
            PriorityTypeId = Nothing
            Subject = Nothing
            SystemEmailConfigurationId = 0
            SystemEmailServerListId = Nothing
            SystemEmailTypeId = Nothing

		End Sub

		#Region "Serialization via callbacks"

		''' <summary>
		''' Runs just before writing. Blank or whitespace-only strings become Nothing, so
		''' EmitDefaultValue:=False leaves those members out of the output.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_Description)) Then
				m_Description = Nothing
			End If

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_BodyTemplate)) Then
				m_BodyTemplate = Nothing
			End If

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_Subject)) Then
				m_Subject = Nothing
			End If

		End Sub

		''' <summary>
		''' Runs after writing and undoes the Nothing values set above, so the object in memory
		''' holds empty strings again instead of Nothing.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			'If set to nothing, use empty string instead...
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_BodyTemplate Is Nothing) Then
				m_BodyTemplate = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_Subject Is Nothing) Then
				m_Subject = String.Empty
			End If

		End Sub

		''' <summary>
		''' After reading, members that were left out arrive as Nothing; this turns them into empty
		''' strings, so code that reads the object after deserialization sees String.Empty.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			'If set to nothing, use empty string instead...
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_BodyTemplate Is Nothing) Then
				m_BodyTemplate = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_Subject Is Nothing) Then
				m_Subject = String.Empty
			End If

		End Sub

		#End Region

	End Class

#End Region

	''' <summary>
	''' OptionType object class
	''' </summary>
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "SystemEmailTypeSystemEmailOptionTypeLink")>
	<DataTable("Connection_Company", "SystemEmailTypeSystemEmailOptionTypeLink", "systememailoptiontype_id")>
	<DataFieldMissing("added_date")>
	Public Class OptionType

		Inherits InsTableObject

		#Region "Database Fields"

		''' <summary>
		''' The fields of this class have no setters and are read only through the properties below;
		''' the serialization callbacks change only m_Description.
		''' </summary>
		<DataField("systememailtype_id", True)>
		<DataMember(Name:="SystemEmailTypeId", EmitDefaultValue:=False)>
		Protected m_SystemEmailTypeId As Integer

		''' <summary>
		''' The ConfigurationOptionType validation checks a value like this against the OptionType
		''' enum, and IsOptionEnabled matches on it.
		''' </summary>
		<DataField("systememailoptiontype_id", True)>
		<DataMember(Name:="SystemEmailOptionTypeId", EmitDefaultValue:=False)>
		Protected m_SystemEmailOptionTypeId As Integer

		<DataField("dscr", True)>
		<DataMember(Name:="Description", EmitDefaultValue:=False)>
		Protected m_Description As String

		''' <summary>
		''' Compared against DataTypeItem values when an option value is validated: CheckboxChecked
		''' accepts only "1" or "0" after trimming, and Textbox accepts any text.
		''' </summary>
		<DataField("datatype_id", True)>
		<DataMember(Name:="DataTypeId", EmitDefaultValue:=False)>
		Protected m_DataTypeId As Integer

		#End Region

		#Region "Properties"

		Public ReadOnly Property SystemEmailTypeId() As Integer
			Get
				Return m_SystemEmailTypeId
			End Get
		End Property

		Public ReadOnly Property SystemEmailOptionTypeId() As Integer
			Get
				Return m_SystemEmailOptionTypeId
			End Get
		End Property

		Public ReadOnly Property Description() As String
			Get
				Return m_Description
			End Get
		End Property

		Public ReadOnly Property DataTypeId() As Integer
			Get
				Return m_DataTypeId
			End Get
		End Property

		#End Region

		#Region "Serialization via callbacks"

		''' <summary>
		''' Same blank-to-Nothing step as in Configuration, applied to Description only.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_Description)) Then
				m_Description = Nothing
			End If

		End Sub

		''' <summary>
		''' Restores String.Empty after writing so the in-memory value is not left as Nothing.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			'If set to nothing, use empty string instead...
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

		End Sub

		''' <summary>
		''' A Description missing from the input becomes String.Empty after reading.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			'If set to nothing, use empty string instead...
			If (m_Description Is Nothing) Then
				m_Description = String.Empty
			End If

		End Sub

		#End Region

	End Class

#Region "ServerListItem"

	''' <summary>
	''' ServerListItem object class
	''' </summary>
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "SystemEmailServerList")>
	<DataTable("Connection_Company", "SystemEmailServerList", "systememailserverlist_id", New String() {"systememailserverlist_id"})>
	<DataFieldMissing("added_date")>
	Public Class ServerListItem

		Inherits InsTableObject

		''' <summary>
		''' Every string field starts as String.Empty, so checks such as Name.SafeLength and
		''' LoginName.SafeLength see an empty string, not Nothing, on a new object.
		''' </summary>
		Public Sub New()
			MyBase.New()
			m_Domain = String.Empty
			m_Name = String.Empty
			m_LoginName = String.Empty
			m_Password = String.Empty
			m_ClientId = String.Empty
			m_ClientSecret = String.Empty
			m_TenantId = String.Empty
		End Sub

		#Region "Database Fields"

		''' <summary>
		''' Row key; the DataTable attribute also lists this column in its string array.
		''' </summary>
		<DataField("systememailserverlist_id")>
		<DataMember(Name:="SystemEmailServerListId", EmitDefaultValue:=False)>
		Protected m_SystemEmailServerListId As IdValue

		<DataField("domain")>
		<DataMember(Name:="Domain", EmitDefaultValue:=False)>
		Protected m_Domain As String

		''' <summary>
		''' Required: ServerListItem validation fails when this is empty.
		''' </summary>
		<DataField("name")>
		<DataMember(Name:="Name", EmitDefaultValue:=False)>
		Protected m_Name As String

		<DataField("port")>
		<DataMember(Name:="Port", EmitDefaultValue:=False)>
		Protected m_Port As Integer

		<DataField("message_send_timeout")>
		<DataMember(Name:="Timeout", EmitDefaultValue:=False)>
		Protected m_Timeout As Integer

		''' <summary>
		''' Required for authentication with the server; validation fails when it is empty.
		''' </summary>
		<DataField("login_name")>
		<DataMember(Name:="LoginName", EmitDefaultValue:=False)>
		Protected m_LoginName As String

		''' <summary>
		''' Optional according to the validation message; like Name and LoginName, a blank value is
		''' written as Nothing during serialization.
		''' </summary>
		<DataField("login_password")>
		<DataMember(Name:="Password", EmitDefaultValue:=False)>
		Protected m_Password As String

		''' <summary>
		''' ClientId, ClientSecret and TenantId are not handled by the callbacks below, so an empty
		''' value is written as an empty string, and a member missing from the input leaves the
		''' field Nothing after reading.
		''' </summary>
		<DataField("client_identifier")>
		<DataMember(Name:="ClientId", EmitDefaultValue:=False)>
		Protected m_ClientId As String

		<DataField("client_secret")>
		<DataMember(Name:="ClientSecret", EmitDefaultValue:=False)>
		Protected m_ClientSecret As String

		<DataField("tenant_identifier")>
		<DataMember(Name:="TenantId", EmitDefaultValue:=False)>
		Protected m_TenantId As String

		<DataField("enable_ssl")>
		<DataMember(Name:="EnableSSL", EmitDefaultValue:=False)>
		Protected m_EnableSSL As Boolean

		<DataField("systememailservertype_id")>
		<DataMember(Name:="SystemEmailServerTypeId", EmitDefaultValue:=False)>
		Protected m_SystemEmailServerTypeId As Integer

		#End Region

		#Region "Properties"

		Public Property SystemEmailServerListId() As IdValue
			Get
				Return m_SystemEmailServerListId
			End Get
			Set(ByVal value As IdValue)
				MyBase.SetFieldValue(Of IdValue)(m_SystemEmailServerListId, value, "SystemEmailServerListId", True)
			End Set
		End Property

		Public Property Domain() As String
			Get
				Return m_Domain
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_Domain, value, "Domain", True)
			End Set
		End Property

		Public Property Name() As String
			Get
				Return m_Name
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_Name, value, "Name", True)
			End Set
		End Property

		Public Property Port() As Integer
			Get
				Return m_Port
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_Port, value, "Port", True)
			End Set
		End Property

		Public Property Timeout() As Integer
			Get
				Return m_Timeout
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_Timeout, value, "Timeout", True)
			End Set
		End Property

		Public Property LoginName() As String
			Get
				Return m_LoginName
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_LoginName, value, "LoginName", True)
			End Set
		End Property

		Public Property Password() As String
			Get
				Return m_Password
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_Password, value, "Password", True)
			End Set
		End Property

		Public Property ClientId() As String
			Get
				Return m_ClientId
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_ClientId, value, "ClientId", True)
			End Set
		End Property

		Public Property ClientSecret() As String
			Get
				Return m_ClientSecret
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_ClientSecret, value, "ClientSecret", True)
			End Set
		End Property

		Public Property TenantId() As String
			Get
				Return m_TenantId
			End Get
			Set(ByVal value As String)
				MyBase.SetFieldValue(Of String)(m_TenantId, value, "TenantId", True)
			End Set
		End Property

		Public Property EnableSSL() As Boolean
			Get
				Return m_EnableSSL
			End Get
			Set(ByVal value As Boolean)
				MyBase.SetFieldValue(Of Boolean)(m_EnableSSL, value, "EnableSSL", True)
			End Set
		End Property

		Public Property SystemEmailServerTypeId() As Integer
			Get
				Return m_SystemEmailServerTypeId
			End Get
			Set(ByVal value As Integer)
				MyBase.SetFieldValue(Of Integer)(m_SystemEmailServerTypeId, value, "SystemEmailServerTypeId", True)
			End Set
		End Property

        #End Region

		#Region "Serialization via callbacks"

		''' <summary>
		''' Only Domain, Name, LoginName and Password change from blank to Nothing before writing;
		''' the other strings are serialized as they are.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_Domain)) Then
				m_Domain = Nothing
			End If

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_Name)) Then
				m_Name = Nothing
			End If

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_LoginName)) Then
				m_LoginName = Nothing
			End If

			'If set to empty string, use Null instead...
			If (String.IsNullOrWhiteSpace(m_Password)) Then
				m_Password = Nothing
			End If

		End Sub

		''' <summary>
		''' Restores empty strings for the four fields nulled above once writing is done.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

			'If set to nothing, use empty string instead...
			If (m_Domain Is Nothing) Then
				m_Domain = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_Name Is Nothing) Then
				m_Name = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_LoginName Is Nothing) Then
				m_LoginName = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_Password Is Nothing) Then
				m_Password = String.Empty
			End If

		End Sub

		''' <summary>
		''' Turns the four fields back into String.Empty after reading, so the validation and other
		''' code reading them see an empty string, not Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

			'If set to nothing, use empty string instead...
			If (m_Domain Is Nothing) Then
				m_Domain = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_Name Is Nothing) Then
				m_Name = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_LoginName Is Nothing) Then
				m_LoginName = String.Empty
			End If

			'If set to nothing, use empty string instead...
			If (m_Password Is Nothing) Then
				m_Password = String.Empty
			End If

		End Sub

		#End Region

	End Class

#End Region

End Namespace
