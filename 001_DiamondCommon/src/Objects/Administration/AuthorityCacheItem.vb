' Carries an authority's description, its group description, a company id and a per-user flag as
' an InsObject that can be written both as a data contract and with binary serialization. The
' three serialization callbacks share the two description fields. Blank text is switched to
' Nothing just before writing, so EmitDefaultValue:=False leaves it out. Both fields are set back
' to String.Empty after writing and after reading. Unlike the other members, UserHasAuthority and
' UserId are auto-properties with no DataField attribute.
Imports System.Runtime.Serialization
Imports System.Runtime.Serialization.Formatters.Binary
Imports Newtonsoft.Json.Linq
Imports Ralrolor.Objects.ValueTypes
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects




Namespace Objects.Administration


	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class AuthorityCacheItem
		Inherits InsObject

#Region "Constructor"
		''' <summary>
		''' Leaves both descriptions Nothing, so AuthorityDescription can return Nothing until an
		''' instance has been serialized or deserialized.
		''' </summary>
		Public Sub New()
		End Sub
#End Region

#Region "Serialization Callbacks"

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Example: a description of three spaces becomes Nothing here, so the member is not
			' written, and OnSerializedMethod then leaves it as String.Empty on this instance.
			If String.IsNullOrWhiteSpace(m_AuthorityDescription) Then m_AuthorityDescription = Nothing
			If String.IsNullOrWhiteSpace(m_AuthorityGroupDescription) Then m_AuthorityGroupDescription = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_AuthorityDescription Is Nothing Then m_AuthorityDescription = String.Empty
			If m_AuthorityGroupDescription Is Nothing Then m_AuthorityGroupDescription = String.Empty
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' A payload that omitted either description leaves the field Nothing, so this restores
			' String.Empty for received objects.
			If m_AuthorityDescription Is Nothing Then m_AuthorityDescription = String.Empty
			If m_AuthorityGroupDescription Is Nothing Then m_AuthorityGroupDescription = String.Empty
		End Sub

#End Region

#Region "Members"
		<DataField("company_id", True)> <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Private m_CompanyId As Integer

		<DataField("authority_description", True)> _
		<DataMember(Name:="AuthorityDescription", EmitDefaultValue:=False)> _
		Protected m_AuthorityDescription As String

		<DataField("authoritygroup_description", True)> _
		<DataMember(Name:="AuthorityGroupDescription", EmitDefaultValue:=False)> _
		Protected m_AuthorityGroupDescription As String

#End Region

#Region "Public Property"
		Public Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
			Set(value As Integer)
				' Stores the value directly, whereas the description setters pass through
				' SetFieldValue.
				m_CompanyId = value
			End Set
		End Property

		Public Property AuthorityDescription() As String
			Get
				Return m_AuthorityDescription
			End Get
			Set(value As String)
				SetFieldValue(m_AuthorityDescription, value, "AuthorityDescription", True)
			End Set
		End Property

		Public Property AuthorityGroupDescription() As String
			Get
				Return m_AuthorityGroupDescription
			End Get
			Set(value As String)
				SetFieldValue(m_AuthorityGroupDescription, value, "AuthorityGroupDescription", True)
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False)>
		Public Property  UserHasAuthority As Boolean

		<DataMember(EmitDefaultValue:=False)>
		Public Property UserId As Integer
#End Region

	End Class


End Namespace
