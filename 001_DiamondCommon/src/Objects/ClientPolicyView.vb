' Represents one policy linked to a client: its dates, policy number, image numbers, status codes
' and descriptions, and its agency and billing links. Each field is mapped to a column by
' DataField and to a contract name by DataMember, and each property setter goes through the
' inherited SetFieldValue. Three serialization hooks work as a set. OnSerializingMethod clears
' blank strings and empty dates so EmitDefaultValue:=False omits them, OnSerializedMethod puts
' them back after writing, and OnDeserializedMethod fills in members the payload lacked. Adding a
' string or date field means updating all three hooks.
Imports System.Runtime.Serialization

Namespace Objects

	<Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ClientPolicyView
		Inherits InsObject

#Region "Constructors"

		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region "Data Member Variables"

		''' <summary>
		''' Both dates are InsDateTime values and take part in the empty/nothing swap in the hooks,
		''' so a policy with no dates writes neither member.
		''' </summary>
		<Attributes.DataField("eff_date")>
		<DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
		Private m_EffectiveDate As InsDateTime

		<Attributes.DataField("exp_date")>
		<DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
		Private m_ExpirationDate As InsDateTime

		<Attributes.DataField("policy")>
		<DataMember(Name:="Policy", EmitDefaultValue:=False)>
		Private m_Policy As String = String.Empty

		<Attributes.DataField("version_id")>
		<DataMember(Name:="VersionID", EmitDefaultValue:=False)>
		Private m_VersionID As Int32

		<Attributes.DataField("client_id")>
		<DataMember(Name:="ClientID", EmitDefaultValue:=False)>
		Private m_ClientID As Int32

		''' <summary>
		''' The id fields declared Protected can be written directly by subclasses, and such writes
		''' skip the SetFieldValue call that the property setters make.
		''' </summary>
		<Attributes.DataField("policy_id")>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Protected m_PolicyId As Int32

		<Attributes.DataField("activeimage_num")>
		<DataMember(Name:="ActiveImageNumber", EmitDefaultValue:=False)>
		Private m_ActiveImageNumber As Int32

		<Attributes.DataField("policycurrentstatus_id")>
		<DataMember(Name:="PolicyCurrentStatusID", EmitDefaultValue:=False)>
		Private m_PolicyCurrentStatusID As Int32

		<Attributes.DataField("lastimage_num")>
		<DataMember(Name:="LastImageNumber", EmitDefaultValue:=False)>
		Private m_LastImageNumber As Int32

		''' <summary>
		''' A Boolean with EmitDefaultValue:=False is written only when it is True; False is omitted
		''' and reads back as False.
		''' </summary>
		<Attributes.DataField("cancelled")>
		<DataMember(Name:="Cancelled", EmitDefaultValue:=False)>
		Private m_Cancelled As Boolean

		<Attributes.DataField("state")>
		<DataMember(Name:="State", EmitDefaultValue:=False)>
		Private m_State As String = String.Empty

		<Attributes.DataField("lobname")>
		<DataMember(Name:="LOBName", EmitDefaultValue:=False)>
		Private m_LOBName As String = String.Empty

		<Attributes.DataField("status")>
		<DataMember(Name:="Status", EmitDefaultValue:=False)>
		Private m_Status As String = String.Empty

		<Attributes.DataField("statusdscr")>
		<DataMember(Name:="StatusDescription", EmitDefaultValue:=False)>
		Private m_StatusDescription As String = String.Empty

		''' <summary>
		''' The column named description fills ImageStatusDescription, so the column name and the
		''' property name differ here.
		''' </summary>
		<Attributes.DataField("description")>
		<DataMember(Name:="ImageStatusDescription", EmitDefaultValue:=False)>
		Private m_ImageStatusDescription As String = String.Empty

		''' <summary>
		''' These DataField attributes pass a second argument of True that most other fields do not;
		''' the properties and hooks still treat these fields the same as the rest.
		''' </summary>
		<Attributes.DataField("agency_id", True)>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Protected m_AgencyId As Int32

		<Attributes.DataField("agencygroup_id", True)>
		<DataMember(Name:="AgencyGroupId", EmitDefaultValue:=False)>
		Protected m_AgencyGroupId As Int32

		<Attributes.DataField("code")>
		<DataMember(Name:="AgencyCode", EmitDefaultValue:=False)>
		Private m_AgencyCode As String = String.Empty

		<Attributes.DataField("policystatuscode_id", True)>
		<DataMember(Name:="PolicyStatusCode", EmitDefaultValue:=False)>
		Protected m_PolicyStatusCode As Int32

		<Attributes.DataField("billingaccount_id", True)>
		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
		Protected m_BillingAccountId As Int32

		''' <summary>
		''' AVSClientCode has no initializer, so a new instance holds Nothing here until the field
		''' is set, serialized or deserialized; after OnSerializedMethod or OnDeserializedMethod
		''' runs, it holds String.Empty instead.
		''' </summary>
		<Attributes.DataField("avs_client_code", True)>
		<DataMember(Name:="AVSClientCode", EmitDefaultValue:=False)>
		Protected m_AVSClientCode As String

		<Attributes.DataField("currentstatusdscr")>
		<DataMember(Name:="CurrentStatusDescription", EmitDefaultValue:=False)>
		Private m_CurrentStatusDescription As String = String.Empty

#End Region

#Region "Properties"

		Public Property EffectiveDate() As InsDateTime
			Get
				Return (m_EffectiveDate)
			End Get
			Set(ByVal value As InsDateTime)
				' Setters hand the field, the new value, the contract name and True to
				' SetFieldValue, so every property here changes its field the same way; keep that
				' pattern when adding properties.
				SetFieldValue(Of InsDateTime)(m_EffectiveDate, value, "EffectiveDate", True)
			End Set
		End Property

		Public Property ExpirationDate() As InsDateTime
			Get
				Return (m_ExpirationDate)
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_ExpirationDate, value, "ExpirationDate", True)
			End Set
		End Property

		Public Property Policy() As String
			Get
				Return (m_Policy)
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Policy, value, "Policy", True)
			End Set
		End Property

		Public Property VersionID() As Int32
			Get
				Return (m_VersionID)
			End Get
			Set(ByVal value As Int32)
				SetFieldValue(Of Int32)(m_VersionID, value, "VersionID", True)
			End Set
		End Property

		Public Property ClientID() As Int32
			Get
				Return (m_ClientID)
			End Get
			Set(ByVal value As Int32)
				SetFieldValue(Of Int32)(m_ClientID, value, "ClientID", True)
			End Set
		End Property

		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property

		Public Property ActiveImageNumber() As Int32
			Get
				Return m_ActiveImageNumber
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_ActiveImageNumber, value, "ActiveImageNumber", True)
			End Set
		End Property

		Public Property PolicyCurrentStatusID() As Int32
			Get
				Return m_PolicyCurrentStatusID
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PolicyCurrentStatusID, value, "PolicyCurrentStatusID", True)
			End Set
		End Property

		Public Property LastImageNumber() As Int32
			Get
				Return m_LastImageNumber
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_LastImageNumber, value, "LastImageNumber", True)
			End Set
		End Property

		Public Property Cancelled() As Boolean
			Get
				Return m_Cancelled
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_Cancelled, value, "Cancelled", True)
			End Set
		End Property

		Public Property State() As String
			Get
				Return m_State
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_State, value, "State", True)
			End Set
		End Property

		Public Property LOBName() As String
			Get
				Return m_LOBName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_LOBName, value, "LOBName", True)
			End Set
		End Property

		Public Property Status() As String
			Get
				Return m_Status
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_Status, value, "Status", True)
			End Set
		End Property

		Public Property StatusDescription() As String
			Get
				Return m_StatusDescription
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_StatusDescription, value, "StatusDescription", True)
			End Set
		End Property

		Public Property ImageStatusDescription() As String
			Get
				Return m_ImageStatusDescription
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ImageStatusDescription, value, "ImageStatusDescription", True)
			End Set
		End Property

		Public Property AgencyId() As Int32
			Get
				Return m_AgencyId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_AgencyId, value, "AgencyId", True)
			End Set
		End Property

		Public Property AgencyGroupId() As Int32
			Get
				Return m_AgencyGroupId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_AgencyGroupId, value, "AgencyGroupId", True)
			End Set
		End Property

		Public Property AgencyCode() As String
			Get
				Return m_AgencyCode
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_AgencyCode, value, "AgencyCode", True)
			End Set
		End Property

		Public Property PolicyStatusCode() As Int32
			Get
				Return m_PolicyStatusCode
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PolicyStatusCode, value, "PolicyStatusCode", True)
			End Set
		End Property

		Public Property BillingAccountId() As Int32
			Get
				Return m_BillingAccountId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_BillingAccountId, value, "BillingAccountId", True)
			End Set
		End Property

		''' <summary>
		''' Unlike the other string properties, this getter can return Nothing on a freshly built
		''' instance, because its field starts without a value.
		''' </summary>
		Public Property AVSClientCode() As String
			Get
				Return m_AVSClientCode
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_AVSClientCode, value, "AVSClientCode", True)
			End Set
		End Property

		Public Property CurrentStatusDescription() As String
			Get
				Return m_CurrentStatusDescription
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_CurrentStatusDescription, value, "CurrentStatusDescription", True)
			End Set
		End Property

#End Region

#Region "Serialization Events"

		''' <summary>
		''' Runs just before writing. Each string that is Nothing, empty or whitespace only becomes
		''' Nothing so that EmitDefaultValue:=False leaves it out; for example, a State of two
		''' spaces is not written. The object is changed in place, so this hook must stay paired
		''' with OnSerializedMethod.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_Policy)) Then
				m_Policy = Nothing
			End If

			If (String.IsNullOrWhiteSpace(m_State)) Then
				m_State = Nothing
			End If

			If (String.IsNullOrWhiteSpace(m_LOBName)) Then
				m_LOBName = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_Status)) Then
				m_Status = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_StatusDescription)) Then
				m_StatusDescription = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_ImageStatusDescription)) Then
				m_ImageStatusDescription = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_AgencyCode)) Then
				m_AgencyCode = Nothing
			End If
			' AVSClientCode is checked the same way, so a Nothing value from a new instance simply
			' stays Nothing and is omitted.
			If (String.IsNullOrWhiteSpace(m_AVSClientCode)) Then
				m_AVSClientCode = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_CurrentStatusDescription)) Then
				m_CurrentStatusDescription = Nothing
			End If

			' Empty dates move to their nothing state so they are omitted as well; the two dates
			' are handled independently of each other.
			If (m_EffectiveDate.IsEmpty) Then
				m_EffectiveDate.SetToNothing()
			End If

			If (m_ExpirationDate.IsEmpty) Then
				m_ExpirationDate.SetToNothing()
			End If

		End Sub

		''' <summary>
		''' Runs after writing and returns each Nothing string to String.Empty and each nothing date
		''' to its empty state. Whitespace is not restored, so a State of two spaces is String.Empty
		''' from here on.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_Policy Is Nothing) Then
				m_Policy = String.Empty
			End If

			If (m_State Is Nothing) Then
				m_State = String.Empty
			End If

			If (m_LOBName Is Nothing) Then
				m_LOBName = String.Empty
			End If
			If (m_Status Is Nothing) Then
				m_Status = String.Empty
			End If
			If (m_StatusDescription Is Nothing) Then
				m_StatusDescription = String.Empty
			End If
			If (m_ImageStatusDescription Is Nothing) Then
				m_ImageStatusDescription = String.Empty
			End If
			If (m_AgencyCode Is Nothing) Then
				m_AgencyCode = String.Empty
			End If
			' This also turns a never-set AVSClientCode into String.Empty, so serializing a new
			' object changes what that property returns afterwards.
			If (m_AVSClientCode Is Nothing) Then
				m_AVSClientCode = String.Empty
			End If
			If (m_CurrentStatusDescription Is Nothing) Then
				m_CurrentStatusDescription = String.Empty
			End If

			If (m_EffectiveDate.IsNothing) Then
				m_EffectiveDate.SetToEmpty()
			End If

			If (m_ExpirationDate.IsNothing) Then
				m_ExpirationDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Runs after reading. A data-contract deserializer skips field initializers, so omitted
		''' strings arrive as Nothing and omitted dates arrive in their nothing state. This hook
		''' restores String.Empty and the empty date so the getters match a newly built object,
		''' except that AVSClientCode ends up as String.Empty rather than Nothing.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_Policy Is Nothing) Then
				m_Policy = String.Empty
			End If

			If (m_State Is Nothing) Then
				m_State = String.Empty
			End If

			If (m_LOBName Is Nothing) Then
				m_LOBName = String.Empty
			End If
			If (m_Status Is Nothing) Then
				m_Status = String.Empty
			End If
			If (m_StatusDescription Is Nothing) Then
				m_StatusDescription = String.Empty
			End If
			If (m_ImageStatusDescription Is Nothing) Then
				m_ImageStatusDescription = String.Empty
			End If
			If (m_AgencyCode Is Nothing) Then
				m_AgencyCode = String.Empty
			End If
			If (m_AVSClientCode Is Nothing) Then
				m_AVSClientCode = String.Empty
			End If
			If (m_CurrentStatusDescription Is Nothing) Then
				m_CurrentStatusDescription = String.Empty
			End If

			' The dates are reset last and independently, so a missing EffectiveDate has no effect
			' on ExpirationDate.
			If (m_EffectiveDate.IsNothing) Then
				m_EffectiveDate.SetToEmpty()
			End If

			If (m_ExpirationDate.IsNothing) Then
				m_ExpirationDate.SetToEmpty()
			End If
		End Sub

#End Region

	End Class

End Namespace
