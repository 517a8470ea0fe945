' Holds one web user record (ids, user name, password, email, security role and status code) that
' can be both stored and sent through data contract serialization. Each private field carries a
' DataField column name and a DataMember contract name. Every property setter routes writes
' through the inherited SetFieldValue. The three serialization hooks act in turn on the three
' string fields. A blank string is turned into Nothing just before writing, and every Nothing
' becomes an empty string after writing and after reading.
Imports Diamond.Common.Attributes

Namespace Objects.Web

	<Serializable, System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("connection_company", "WebUsers", "", New String() {"webusers_id"})> _
	Public Class WebUser
		Inherits Diamond.Common.Objects.InsTableObject

#Region "Variables"

		''' <summary>
		''' With EmitDefaultValue False, a field still holding its default is left out of the
		''' serialized output. That default is zero for an Integer or Nothing for a String.
		''' </summary>
		<DataField("webusers_id"), System.Runtime.Serialization.DataMember(Name:="WebUsersId", EmitDefaultValue:=False)> _
		Private m_WebUsersId As Integer

		<DataField("website_id"), System.Runtime.Serialization.DataMember(Name:="WebSiteId", EmitDefaultValue:=False)> _
		Private m_WebSiteId As Integer

		<DataField("users_id"), System.Runtime.Serialization.DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Integer

		<DataField("username"), System.Runtime.Serialization.DataMember(Name:="UserName", EmitDefaultValue:=False)> _
		Private m_UserName As String

		<DataField("password"), System.Runtime.Serialization.DataMember(Name:="Password", EmitDefaultValue:=False)> _
		Private m_Password As String

		<DataField("emailaddress"), System.Runtime.Serialization.DataMember(Name:="EmailAddress", EmitDefaultValue:=False)> _
		Private m_EmailAddress As String

		<DataField("securityrole"), System.Runtime.Serialization.DataMember(Name:="SecurityRole", EmitDefaultValue:=False)> _
		Private m_SecurityRole As Integer

		<DataField("statuscode_id"), System.Runtime.Serialization.DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
		Private m_StatusCodeId As Integer

#End Region

#Region "Properties"

		Public Property WebUsersId() As Integer
			Get
				Return Me.m_WebUsersId
			End Get
			Set(value As Integer)
				' Each setter passes the field, the new value, its property name and True to the
				' inherited SetFieldValue instead of assigning the field itself. The other seven
				' setters follow the same pattern.
				Me.SetFieldValue(Of Integer)(Me.m_WebUsersId, value, "WebUsersId", True)
			End Set
		End Property

		Public Property WebSiteId() As Integer
			Get
				Return Me.m_WebSiteId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_WebSiteId, value, "WebSiteId", True)
			End Set
		End Property

		Public Property UsersId() As Integer
			Get
				Return Me.m_UsersId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_UsersId, value, "UsersId", True)
			End Set
		End Property

		Public Property UserName() As String
			Get
				Return Me.m_UserName
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_UserName, value, "UserName", True)
			End Set
		End Property

		Public Property Password() As String
			Get
				Return Me.m_Password
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_Password, value, "Password", True)
			End Set
		End Property

		Public Property EmailAddress() As String
			Get
				Return Me.m_EmailAddress
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(Me.m_EmailAddress, value, "EmailAddress", True)
			End Set
		End Property

		Public Property SecurityRole() As Integer
			Get
				Return Me.m_SecurityRole
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_SecurityRole, value, "SecurityRole", True)
			End Set
		End Property

		Public Property StatusCodeId() As Integer
			Get
				Return Me.m_StatusCodeId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_StatusCodeId, value, "StatusCodeId", True)
			End Set
		End Property

#End Region

#Region "Serialization"

		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Blank or whitespace-only strings become Nothing before writing so that
			' EmitDefaultValue False drops them from the output. For example, a UserName of "  "
			' is not written at all.
			If String.IsNullOrWhiteSpace(Me.m_UserName) Then
				Me.m_UserName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_Password) Then
				Me.m_Password = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_EmailAddress) Then
				Me.m_EmailAddress = Nothing
			End If
		End Sub

		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Puts back empty strings once writing is done, so the object is not left holding the
			' Nothing values set by OnSerializingMethod. A whitespace-only value such as "  "
			' therefore ends up as "", not its earlier text.
			If Me.m_UserName Is Nothing Then
				Me.m_UserName = String.Empty
			End If
			If Me.m_Password Is Nothing Then
				Me.m_Password = String.Empty
			End If
			If Me.m_EmailAddress Is Nothing Then
				Me.m_EmailAddress = String.Empty
			End If
		End Sub

		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' A string member missing from the input is never assigned and stays Nothing. It is
			' set to an empty string here, which matches the state OnSerializedMethod leaves after
			' writing.
			If Me.m_UserName Is Nothing Then
				Me.m_UserName = String.Empty
			End If
			If Me.m_Password Is Nothing Then
				Me.m_Password = String.Empty
			End If
			If Me.m_EmailAddress Is Nothing Then
				Me.m_EmailAddress = String.Empty
			End If
		End Sub

#End Region

	End Class

End Namespace
