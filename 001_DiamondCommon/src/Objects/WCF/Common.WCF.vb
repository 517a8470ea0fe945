' Three serializable data contracts hold HTTP transport, XML reader quota and security settings as
' plain fields, each with a parameterless constructor and one that fills it from a DataRow. The
' DataRow constructor calls a private loader that copies a value only when the row's table has a
' column with the matching snake_case name. Fields for absent columns keep their initial values.
' Settings such as the authentication scheme, host name comparison mode and security mode are held
' as strings rather than enums. Each type overrides ToString to give a short label, and two of
' them use an id above zero to tell a stored record from a new one.
Imports System.Runtime.Serialization

Namespace Objects.WCF
	''' <summary>
	''' Every member uses EmitDefaultValue False, so DataContractSerializer leaves out fields at
	''' their type default (0, False, Nothing). That serializer runs no constructor or field
	''' initializer when reading, so a payload that omits a member yields the type default, not the
	''' initial values set below.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class WCFHttpTransport
		Inherits InsObject

#Region "Private Data"
		<DataMember(Name:="WCFHttpTransportId", EmitDefaultValue:=False)> _
		Private m_WCFHttpTransportId As Integer
		<DataMember(Name:="AllowCookies", EmitDefaultValue:=False)> _
		Private m_AllowCookies As Boolean
		<DataMember(Name:="AuthenticationScheme", EmitDefaultValue:=False)> _
		Private m_AuthenticationScheme As String = "Anonymous"
		<DataMember(Name:="BypassLocalOnProxy", EmitDefaultValue:=False)> _
		Private m_BypassLocalOnProxy As Boolean
		<DataMember(Name:="DecompressionEnabled", EmitDefaultValue:=False)> _
		Private m_DecompressionEnabled As Boolean
		<DataMember(Name:="HostNameComparisonMode", EmitDefaultValue:=False)> _
		Private m_HostNameComparisonMode As String = "StrongWildcard"
		<DataMember(Name:="KeepAliveEnabled", EmitDefaultValue:=False)> _
		Private m_KeepAliveEnabled As Boolean
		<DataMember(Name:="ManualAddressing", EmitDefaultValue:=False)> _
		Private m_ManualAddressing As Boolean
		<DataMember(Name:="MaxBufferPoolSize", EmitDefaultValue:=False)> _
		Private m_MaxBufferPoolSize As Integer = 524288
		<DataMember(Name:="MaxBufferSize", EmitDefaultValue:=False)> _
		Private m_MaxBufferSize As Integer = 524288
		<DataMember(Name:="MaxPendingAccepts", EmitDefaultValue:=False)> _
		Private m_MaxPendingAccepts As Integer
		<DataMember(Name:="MaxReceivedMessageSize", EmitDefaultValue:=False)> _
		Private m_MaxReceivedMessageSize As Long = 65536
		<DataMember(Name:="ProxyAuthenticationScheme", EmitDefaultValue:=False)> _
		Private m_ProxyAuthenticationScheme As String = "Anonymous"
		<DataMember(Name:="Realm", EmitDefaultValue:=False)> _
		Private m_Realm As String = ""
		<DataMember(Name:="UseDefaultWebProxy", EmitDefaultValue:=False)> _
		Private m_UseDefaultWebProxy As Boolean
#End Region

#Region " Public Properties"
		''' <summary>
		''' Leaves every field at its initializer value, e.g. MaxBufferSize 524288 and
		''' AuthenticationScheme "Anonymous".
		''' </summary>
		Sub New()

		End Sub

		''' <summary>
		''' If the row's table has none of the expected columns, the result is the same state as the
		''' parameterless constructor.
		''' </summary>
		Sub New(ByVal row As DataRow)
			LoadFromDataRow(row)
		End Sub

		Public Property WCFHttpTransportId() As Integer
			Get
				Return m_WCFHttpTransportId
			End Get
			Set(value As Integer)
				m_WCFHttpTransportId = value
			End Set
		End Property
		Public Property AllowCookies() As Boolean
			Get
				Return m_AllowCookies
			End Get
			Set(value As Boolean)
				m_AllowCookies = value
			End Set
		End Property
		Public Property AuthenticationScheme() As String
			Get
				Return m_AuthenticationScheme
			End Get
			Set(value As String)
				m_AuthenticationScheme = value
			End Set
		End Property
		Public Property BypassLocalOnProxy() As Boolean
			Get
				Return m_BypassLocalOnProxy
			End Get
			Set(ByVal value As Boolean)
				m_BypassLocalOnProxy = value
			End Set
		End Property
		Public Property DecompressionEnabled() As Boolean
			Get
				Return m_DecompressionEnabled
			End Get
			Set(value As Boolean)
				m_DecompressionEnabled = value
			End Set
		End Property
		Public Property HostNameComparisonMode() As String
			Get
				Return m_HostNameComparisonMode
			End Get
			Set(value As String)
				m_HostNameComparisonMode = value
			End Set
		End Property
		Public Property KeepAliveEnabled() As Boolean
			Get
				Return m_KeepAliveEnabled
			End Get
			Set(value As Boolean)
				m_KeepAliveEnabled = value
			End Set
		End Property
		Public Property ManualAddressing() As Boolean
			Get
				Return m_ManualAddressing
			End Get
			Set(value As Boolean)
				m_ManualAddressing = value
			End Set
		End Property
		Public Property MaxBufferPoolSize() As Integer
			Get
				Return m_MaxBufferPoolSize
			End Get
			Set(value As Integer)
				m_MaxBufferPoolSize = value
			End Set
		End Property
		Public Property MaxBufferSize() As Integer
			Get
				Return m_MaxBufferSize
			End Get
			Set(value As Integer)
				m_MaxBufferSize = value
			End Set
		End Property
		Public Property MaxPendingAccepts As Integer
			Get
				Return m_MaxPendingAccepts
			End Get
			Set(value As Integer)
				m_MaxPendingAccepts = value
			End Set
		End Property
		Public Property MaxReceivedMessageSize As Long
			Get
				Return m_MaxReceivedMessageSize
			End Get
			Set(value As Long)
				m_MaxReceivedMessageSize = value
			End Set
		End Property
		Public Property ProxyAuthenticationScheme() As String
			Get
				Return m_ProxyAuthenticationScheme
			End Get
			Set(value As String)
				m_ProxyAuthenticationScheme = value
			End Set
		End Property
		Public Property Realm As String
			Get
				Return m_Realm
			End Get
			Set(value As String)
				m_Realm = value
			End Set
		End Property
		Public Property UseDefaultWebProxy As Boolean
			Get
				Return m_UseDefaultWebProxy
			End Get
			Set(value As Boolean)
				m_UseDefaultWebProxy = value
			End Set
		End Property

		''' <summary>
		''' Each line checks that the column exists first, then converts the boxed value. DirectCast
		''' needs the exact stored type: allow_cookies must be a Boolean and max_buffer_size an
		''' Int32. A DBNull or, say, an Int16 value throws InvalidCastException. String columns use
		''' ToString instead, which turns DBNull into an empty string.
		''' </summary>
		Private Sub LoadFromDataRow(ByVal row As DataRow)
			If ValueExists("wcfhttptransport_id", row) Then WCFHttpTransportId = DirectCast(row.Item("wcfhttptransport_id"), Integer)
			If ValueExists("allow_cookies", row) Then AllowCookies = DirectCast(row.Item("allow_cookies"), Boolean)
			' A DBNull value here becomes "" through ToString and overwrites the "Anonymous"
			' default.
			If ValueExists("authentication_scheme", row) Then AuthenticationScheme = row.Item("authentication_scheme").ToString()
			If ValueExists("bypass_local_on_proxy", row) Then BypassLocalOnProxy = DirectCast(row.Item("bypass_local_on_proxy"), Boolean)
			If ValueExists("decompression_enabled", row) Then DecompressionEnabled = DirectCast(row.Item("decompression_enabled"), Boolean)
			If ValueExists("hostname_comparison_mode", row) Then HostNameComparisonMode = row.Item("hostname_comparison_mode").ToString()
			If ValueExists("keep_alive_enabled", row) Then KeepAliveEnabled = DirectCast(row.Item("keep_alive_enabled"), Boolean)
			If ValueExists("manual_addressing", row) Then ManualAddressing = DirectCast(row.Item("manual_addressing"), Boolean)
			If ValueExists("max_buffer_pool_size", row) Then MaxBufferPoolSize = DirectCast(row.Item("max_buffer_pool_size"), Integer)
			If ValueExists("max_buffer_size", row) Then MaxBufferSize = DirectCast(row.Item("max_buffer_size"), Integer)
			If ValueExists("max_pending_accepts", row) Then MaxPendingAccepts = DirectCast(row.Item("max_pending_accepts"), Integer)
			If ValueExists("max_received_message_size", row) Then MaxReceivedMessageSize = DirectCast(row.Item("max_received_message_size"), Long)
			If ValueExists("proxy_authentication_scheme", row) Then ProxyAuthenticationScheme = row.Item("proxy_authentication_scheme").ToString()
			If ValueExists("realm", row) Then Realm = row.Item("realm").ToString()
			If ValueExists("use_default_web_proxy", row) Then UseDefaultWebProxy = DirectCast(row.Item("use_default_web_proxy"), Boolean)
		End Sub

		''' <summary>
		''' Tests only that the column exists in the row's table, not that the row holds a non-null
		''' value in it. A Nothing row throws NullReferenceException.
		''' </summary>
		Private Function ValueExists(name As String, row As DataRow) As Boolean
			Return row.Table.Columns.Contains(name)
		End Function

		''' <summary>
		''' Ids above zero count as stored records. Id 7 with scheme Anonymous gives
		''' "WCFHttpTransport(7): Authentication Scheme: Anonymous", while id 0 or less gives "New
		''' HttpTransport: Authentication Scheme: Anonymous".
		''' </summary>
		Public Overrides Function ToString() As String
			Return If(WCFHttpTransportId > 0, "WCFHttpTransport(" & WCFHttpTransportId.ToString() & ")", "New HttpTransport") & ": Authentication Scheme: " & AuthenticationScheme
		End Function
#End Region

	End Class

	''' <summary>
	''' Follows the same load and EmitDefaultValue rules as WCFHttpTransport. The initial limits
	''' below are what a new object, or a row lacking the column, keeps.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class WCFReaderQuota
		Inherits InsObject
#Region "Private Data"
		<DataMember(Name:="WCFReaderQuotaId", EmitDefaultValue:=False)> _
		Private m_WCFReaderQuotaId As Integer
		<DataMember(Name:="MaxArrayLength", EmitDefaultValue:=False)> _
		Private m_MaxArrayLength As Integer = 16384
		<DataMember(Name:="MaxDepth", EmitDefaultValue:=False)> _
		Private m_MaxDepth As Integer = 32
		<DataMember(Name:="MaxNameTableCharCount", EmitDefaultValue:=False)> _
		Private m_MaxNameTableCharCount As Integer = 16384
		<DataMember(Name:="MaxStringContentLength", EmitDefaultValue:=False)> _
		Private m_MaxStringContentLength As Integer = 8192
		<DataMember(Name:="MaxBytesPerRead", EmitDefaultValue:=False)> _
		Private m_MaxBytesPerRead As Integer = 4096

#End Region

#Region " Public Properties"
		Sub New()

		End Sub

		''' <summary>
		''' A row with only wcfreaderquota_id and max_depth columns sets those two fields. It leaves
		''' MaxArrayLength at 16384, MaxNameTableCharCount at 16384, MaxStringContentLength at 8192
		''' and MaxBytesPerRead at 4096.
		''' </summary>
		Sub New(ByVal row As DataRow)
			LoadFromDataRow(row)
		End Sub
		Public Property WCFReaderQuotaId As Integer
			Get
				Return m_WCFReaderQuotaId
			End Get
			Set(value As Integer)
				m_WCFReaderQuotaId = value
			End Set
		End Property
		Public Property MaxArrayLength As Integer
			Get
				Return m_MaxArrayLength
			End Get
			Set(value As Integer)
				m_MaxArrayLength = value
			End Set
		End Property
		Public Property MaxDepth As Integer
			Get
				Return m_MaxDepth
			End Get
			Set(value As Integer)
				m_MaxDepth = value
			End Set
		End Property
		Public Property MaxNameTableCharCount As Integer
			Get
				Return m_MaxNameTableCharCount
			End Get
			Set(value As Integer)
				m_MaxNameTableCharCount = value
			End Set
		End Property
		Public Property MaxStringContentLength As Integer
			Get
				Return m_MaxStringContentLength
			End Get
			Set(value As Integer)
				m_MaxStringContentLength = value
			End Set
		End Property
		Public Property MaxBytesPerRead As Integer
			Get
				Return m_MaxBytesPerRead
			End Get
			Set(value As Integer)
				m_MaxBytesPerRead = value
			End Set
		End Property

		''' <summary>
		''' All six columns must hold Int32 values, because each is read with DirectCast to Integer;
		''' a DBNull in any present column throws.
		''' </summary>
		Private Sub LoadFromDataRow(ByVal row As DataRow)
			If ValueExists("wcfreaderquota_id", row) Then WCFReaderQuotaId = DirectCast(row.Item("wcfreaderquota_id"), Integer)
			If ValueExists("max_array_length", row) Then MaxArrayLength = DirectCast(row.Item("max_array_length"), Integer)
			If ValueExists("max_depth", row) Then MaxDepth = DirectCast(row.Item("max_depth"), Integer)
			If ValueExists("max_name_table_char_count", row) Then MaxNameTableCharCount = DirectCast(row.Item("max_name_table_char_count"), Integer)
			If ValueExists("max_string_content_length", row) Then MaxStringContentLength = DirectCast(row.Item("max_string_content_length"), Integer)
			If ValueExists("max_bytes_per_read", row) Then MaxBytesPerRead = DirectCast(row.Item("max_bytes_per_read"), Integer)
		End Sub

		Private Function ValueExists(name As String, row As DataRow) As Boolean
			Return row.Table.Columns.Contains(name)
		End Function

		''' <summary>
		''' Id 3 gives "ReaderQuota: 3"; id 0 or a negative id gives "New ReaderQuota".
		''' </summary>
		Public Overrides Function ToString() As String
			Return If(WCFReaderQuotaId > 0, "ReaderQuota: " & WCFReaderQuotaId.ToString(), "New ReaderQuota")
		End Function
#End Region

	End Class

	''' <summary>
	''' Mode and both credential types start as the text "None" and Realm as an empty string, which
	''' is what a new object or a row missing those columns keeps.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	Public Class WCFSecurity
		Inherits InsObject
#Region "Private Data"
		<DataMember(Name:="WCFSecurityId", EmitDefaultValue:=False)> _
		Private m_WCFSecurityId As Integer
		<DataMember(Name:="Mode", EmitDefaultValue:=False)> _
		Private m_Mode As String = "None"
		<DataMember(Name:="ClientCredentialType", EmitDefaultValue:=False)> _
		Private m_ClientCredentialType As String = "None"
		<DataMember(Name:="Realm", EmitDefaultValue:=False)> _
		Private m_Realm As String = ""
		<DataMember(Name:="ProxyCredentialType", EmitDefaultValue:=False)> _
		Private m_ProxyCredentialType As String = "None"
#End Region

#Region " Public Properties"
		Sub New()

		End Sub

		Sub New(ByVal row As DataRow)
			LoadFromDataRow(row)
		End Sub

		Public Property WCFSecurityId As Integer
			Get
				Return m_WCFSecurityId
			End Get
			Set(value As Integer)
				m_WCFSecurityId = value
			End Set
		End Property
		Public Property Mode As String
			Get
				Return m_Mode
			End Get
			Set(value As String)
				m_Mode = value
			End Set
		End Property
		Public Property ClientCredentialType As String
			Get
				Return m_ClientCredentialType
			End Get
			Set(value As String)
				m_ClientCredentialType = value
			End Set
		End Property
		Public Property Realm As String
			Get
				Return m_Realm
			End Get
			Set(value As String)
				m_Realm = value
			End Set
		End Property
		Public Property ProxyCredentialType As String
			Get
				Return m_ProxyCredentialType
			End Get
			Set(value As String)
				m_ProxyCredentialType = value
			End Set
		End Property

		''' <summary>
		''' The id is cast to Integer, and the credential types and realm go through ToString, which
		''' maps DBNull to "". Mode is cast with DirectCast to String, so a DBNull in the mode
		''' column throws InvalidCastException instead of giving an empty string. Each assignment
		''' touches a separate field, so the order of the lines does not change the result.
		''' </summary>
		Private Sub LoadFromDataRow(ByVal row As DataRow)
			If ValueExists("wcfsecurity_id", row) Then WCFSecurityId = DirectCast(row.Item("wcfsecurity_id"), Integer)
			If ValueExists("client_credential_type", row) Then ClientCredentialType = row.Item("client_credential_type").ToString()
			If ValueExists("realm", row) Then Realm = row.Item("realm").ToString()
			If ValueExists("proxy_credential_type", row) Then ProxyCredentialType = row.Item("proxy_credential_type").ToString()
			If ValueExists("mode", row) Then Mode = DirectCast(row.Item("mode"), String)
		End Sub

		Private Function ValueExists(name As String, row As DataRow) As Boolean
			Return row.Table.Columns.Contains(name)
		End Function

		''' <summary>
		''' Unlike the other two types, the id is always shown, even when it is 0. Realm is appended
		''' only for Mode "Digest" or "Basic", shown as "None" when it is empty or whitespace. Id 2
		''' with Mode Basic and Realm "" gives "Security(2): Mode: Basic Realm: None"; Mode None
		''' gives "Security(2): Mode: None".
		''' </summary>
		Public Overrides Function ToString() As String
			Dim security As String = "Security(" & WCFSecurityId.ToString() & "): Mode: " & Mode
			If Mode = "Digest" OrElse Mode = "Basic" Then
				security &= " Realm: " & If(String.IsNullOrWhiteSpace(Realm) = True, "None", Realm)
			End If
			Return security
		End Function

#End Region

	End Class

End Namespace
