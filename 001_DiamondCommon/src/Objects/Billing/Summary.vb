' Defines two serializable billing records: an account and policy summary, and a single payment.
' Both build on InsObject, and every property setter passes the new value and its property name to
' the inherited SetFieldValue. Each backing field carries a DataField key and a DataMember name
' with EmitDefaultValue:=False, so a serializer that honours the contract can leave out fields
' holding their type's default. In memory the text fields start as String.Empty and stay non-null.
' Three serialization callbacks swap blank strings and empty dates to a null-like state just
' before writing, restore them just after writing, and restore them again after reading.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Billing
    ''' <summary>
    ''' Summary holds account, policy, party, renewal and cancellation values as flat, independent
    ''' fields. Nothing in the class derives one value from another or checks one against another,
    ''' so each property holds exactly what was last set or read.
    ''' </summary>
    <Serializable()> _
	Public Class Summary
		Inherits InsObject

		''' <summary>
		''' Only the eleven String fields are seeded here. Integer, Decimal and Boolean fields start
		''' at 0 and False, and the five InsDateTime fields are not touched. A new String field must
		''' be added here and to all three callbacks at the end of the class, or the non-null rule
		''' will not hold for it across a serialize and deserialize round trip.
		''' </summary>
		Public Sub New()
			'prevent null reference exceptions
			m_CurrentPolicy = String.Empty
			m_DisplayName = String.Empty
			m_PolicyCurrentStatusDscr = String.Empty
			m_BillMethodDscr = String.Empty
			m_BillingPayplanDscr = String.Empty
			m_BillToDscr = String.Empty
			m_BillToDisplayName = String.Empty
			m_ClientDisplayName = String.Empty
			m_AgencyDisplayName = String.Empty
			m_AgencyCode = String.Empty
			m_UnderwriterDisplayName = String.Empty
		End Sub


		''' <summary>
		''' The DataField key and the DataMember name are separate literal strings. Renaming the
		''' property changes neither of them. Changing the DataMember Name changes the element name
		''' a serializer writes and expects to read back.
		''' </summary>
		<DataField("current_policy", True)> _
		<DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> _
		Protected m_CurrentPolicy As String
		Public Property CurrentPolicy() As String
			Get
				Return m_CurrentPolicy
			End Get
			Set(ByVal value As String)
				' Setters call the inherited SetFieldValue with the property name instead of
				' assigning m_CurrentPolicy directly, so whatever InsObject does on a set applies
				' here. The serialization callbacks below assign the fields directly and so do not
				' go through SetFieldValue.
				SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy", True)
			End Set
		End Property

		''' <summary>
		''' With EmitDefaultValue:=False an Integer id of 0 is left out when serialized and reads
		''' back as 0. A reader of the output cannot tell a zero id from an absent one.
		''' </summary>
		<DataField("billingaccount_id", True)> _
		<DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)> _
		Protected m_BillingAccountId As Integer
		Public Property BillingAccountId() As Integer
			Get
				Return m_BillingAccountId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BillingAccountId, value, "BillingAccountId", True)
			End Set
		End Property

		<DataField("client_id", True)> _
		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> _
		Protected m_ClientId As Integer
		Public Property ClientId() As Integer
			Get
				Return m_ClientId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_ClientId, value, "ClientId", True)
			End Set
		End Property

		<DataField("display_name", True)> _
		<DataMember(Name:="DisplayName", EmitDefaultValue:=False)> _
		Protected m_DisplayName As String
		Public Property DisplayName() As String
			Get
				Return m_DisplayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DisplayName, value, "DisplayName", True)
			End Set
		End Property

		<DataField("policycurrentstatus_id", True)> _
		<DataMember(Name:="PolicyCurrentStatusId", EmitDefaultValue:=False)> _
		Protected m_PolicyCurrentStatusId As Integer
		Public Property PolicyCurrentStatusId() As Integer
			Get
				Return m_PolicyCurrentStatusId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyCurrentStatusId, value, "PolicyCurrentStatusId", True)
			End Set
		End Property

		<DataField("policycurrentstatus_dscr", True)> _
		<DataMember(Name:="PolicyCurrentStatusDscr", EmitDefaultValue:=False)> _
		Protected m_PolicyCurrentStatusDscr As String
		Public Property PolicyCurrentStatusDscr() As String
			Get
				Return m_PolicyCurrentStatusDscr
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_PolicyCurrentStatusDscr, value, "PolicyCurrentStatusDscr", True)
			End Set
		End Property

		''' <summary>
		''' Each id and its description are stored and set separately. Setting BillMethodId does not
		''' update BillMethodDscr, so a caller changing one is responsible for the other.
		''' </summary>
		<DataField("billmethod_id", True)> _
		<DataMember(Name:="BillMethodId", EmitDefaultValue:=False)> _
		Protected m_BillMethodId As Integer
		Public Property BillMethodId() As Integer
			Get
				Return m_BillMethodId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BillMethodId, value, "BillMethodId", True)
			End Set
		End Property

		<DataField("billmethod_dscr", True)> _
		<DataMember(Name:="BillMethodDscr", EmitDefaultValue:=False)> _
		Protected m_BillMethodDscr As String
		Public Property BillMethodDscr() As String
			Get
				Return m_BillMethodDscr
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_BillMethodDscr, value, "BillMethodDscr", True)
			End Set
		End Property

		<DataField("billingpayplan_id", True)> _
		<DataMember(Name:="BillingPayplanId", EmitDefaultValue:=False)> _
		Protected m_BillingPayplanId As Integer
		Public Property BillingPayplanId() As Integer
			Get
				Return m_BillingPayplanId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BillingPayplanId, value, "BillingPayplanId", True)
			End Set
		End Property

		<DataField("billingpayplan_dscr", True)> _
		<DataMember(Name:="BillingPayplanDscr", EmitDefaultValue:=False)> _
		Protected m_BillingPayplanDscr As String
		Public Property BillingPayplanDscr() As String
			Get
				Return m_BillingPayplanDscr
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_BillingPayplanDscr, value, "BillingPayplanDscr", True)
			End Set
		End Property

		<DataField("billingpayplantype_id", True)> _
		<DataMember(Name:="BillingPayPlanTypeId", EmitDefaultValue:=False)> _
		Protected m_BillingPayPlanTypeId As Integer
		Public Property BillingPayPlanTypeId() As Integer
			Get
				Return m_BillingPayPlanTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BillingPayPlanTypeId, value, "BillingPayPlanTypeId", True)
			End Set
		End Property

		''' <summary>
		''' The constructor does not touch the InsDateTime fields. Their empty and nothing states
		''' are exchanged only by the callbacks at the end of the class, and all five date fields of
		''' Summary go through the same steps there.
		''' </summary>
		<DataField("due_date", True)> _
		<DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
		Protected m_DueDate As InsDateTime
		Public Property DueDate() As InsDateTime
			Get
				Return m_DueDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_DueDate, value, "DueDate", True)
			End Set
		End Property

		''' <summary>
		''' A Decimal of 0 is omitted on write in the same way as a zero id, so a zero balance
		''' serializes the same as no balance at all.
		''' </summary>
		<DataField("current_outstanding_amount", True)> _
		<DataMember(Name:="CurrentOutstandingAmount", EmitDefaultValue:=False)> _
		Protected m_CurrentOutstandingAmount As Decimal
		Public Property CurrentOutstandingAmount() As Decimal
			Get
				Return m_CurrentOutstandingAmount
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_CurrentOutstandingAmount, value, "CurrentOutstandingAmount", True)
			End Set
		End Property

		''' <summary>
		''' The DataField key shortens the prefix to ba_ while the DataMember name spells it out. A
		''' text search for one name will not find the other. This amount is stored apart from
		''' CurrentOutstandingAmount, with no link between the two here.
		''' </summary>
		<DataField("ba_current_outstanding_amount", True)> _
		<DataMember(Name:="BillingAccountCurrentOutstandingAmount", EmitDefaultValue:=False)> _
		Protected m_BillingAccountCurrentOutstandingAmount As Decimal
		Public Property BillingAccountCurrentOutstandingAmount() As Decimal
			Get
				Return m_BillingAccountCurrentOutstandingAmount
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_BillingAccountCurrentOutstandingAmount, value, "BillingAccountCurrentOutstandingAmount", True)
			End Set
		End Property

		<DataField("policy_id", True)> _
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Protected m_PolicyId As Integer
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property

		<DataField("legalcancel_date", True)> _
		<DataMember(Name:="LegalCancelDate", EmitDefaultValue:=False)> _
		Protected m_LegalCancelDate As InsDateTime
		Public Property LegalCancelDate() As InsDateTime
			Get
				Return m_LegalCancelDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_LegalCancelDate, value, "LegalCancelDate", True)
			End Set
		End Property

		<DataField("legalcancelnotice", True)> _
		<DataMember(Name:="LegalCancelNotice", EmitDefaultValue:=False)> _
		Protected m_LegalCancelNotice As Integer
		Public Property LegalCancelNotice() As Integer
			Get
				Return m_LegalCancelNotice
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_LegalCancelNotice, value, "LegalCancelNotice", True)
			End Set
		End Property

		<DataField("finalcancelnotice", True)> _
		<DataMember(Name:="FinalCancelNotice", EmitDefaultValue:=False)> _
		Protected m_FinalCancelNotice As Integer
		Public Property FinalCancelNotice() As Integer
			Get
				Return m_FinalCancelNotice
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_FinalCancelNotice, value, "FinalCancelNotice", True)
			End Set
		End Property

		''' <summary>
		''' As a Boolean with EmitDefaultValue:=False, False is never written, so only True appears
		''' in serialized output. A missing element reads back as False.
		''' </summary>
		<DataField("cancelled", True)> _
		<DataMember(Name:="Cancelled", EmitDefaultValue:=False)> _
		Protected m_Cancelled As Boolean
		Public Property Cancelled() As Boolean
			Get
				Return m_Cancelled
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_Cancelled, value, "Cancelled", True)
			End Set
		End Property

		<DataField("cancel_date", True)> _
		<DataMember(Name:="CancelDate", EmitDefaultValue:=False)> _
		Protected m_CancelDate As InsDateTime
		Public Property CancelDate() As InsDateTime
			Get
				Return m_CancelDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_CancelDate, value, "CancelDate", True)
			End Set
		End Property

		<DataField("billto_dscr", True)> _
		<DataMember(Name:="BillToDscr", EmitDefaultValue:=False)> _
		Protected m_BillToDscr As String
		Public Property BillToDscr() As String
			Get
				Return m_BillToDscr
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_BillToDscr, value, "BillToDscr", True)
			End Set
		End Property

		<DataField("billto_id", True)> _
		<DataMember(Name:="BillToId", EmitDefaultValue:=False)> _
		Protected m_BillToId As Integer
		Public Property BillToId() As Integer
			Get
				Return m_BillToId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BillToId, value, "BillToId", True)
			End Set
		End Property

		''' <summary>
		''' AccountNum is an Integer, so it cannot hold leading zeros, and a value of 0 is omitted
		''' on write like the other integers.
		''' </summary>
		<DataField("account_num", True)> _
		<DataMember(Name:="AccountNum", EmitDefaultValue:=False)> _
		Protected m_AccountNum As Integer
		Public Property AccountNum() As Integer
			Get
				Return m_AccountNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_AccountNum, value, "AccountNum", True)
			End Set
		End Property

		<DataField("billto_display_name", True)> _
		<DataMember(Name:="BillToDisplayName", EmitDefaultValue:=False)> _
		Protected m_BillToDisplayName As String
		Public Property BillToDisplayName() As String
			Get
				Return m_BillToDisplayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_BillToDisplayName, value, "BillToDisplayName", True)
			End Set
		End Property

		<DataField("policyimage_num", True)> _
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
		Protected m_PolicyImageNum As Integer
		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum", True)
			End Set
		End Property

		<DataField("version_id", True)> _
		<DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
		Protected m_VersionId As Integer
		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_VersionId, value, "VersionId", True)
			End Set
		End Property

		<DataField("policyterm_id", True)> _
		<DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)> _
		Protected m_PolicyTermId As Integer
		Public Property PolicyTermId() As Integer
			Get
				Return m_PolicyTermId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyTermId, value, "PolicyTermId", True)
			End Set
		End Property

		''' <summary>
		''' The effective and expiration dates are independent fields. Nothing here checks that the
		''' effective date precedes the expiration date. Their DataField keys use short forms while
		''' the DataMember names are spelled out.
		''' </summary>
		<DataField("guaranteed_rate_period_eff_date", True)> _
		<DataMember(Name:="GuaranteedRatePeriodEffectiveDate", EmitDefaultValue:=False)> _
		Protected m_GuaranteedRatePeriodEffectiveDate As InsDateTime
		Public Property GuaranteedRatePeriodEffectiveDate() As InsDateTime
			Get
				Return m_GuaranteedRatePeriodEffectiveDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_GuaranteedRatePeriodEffectiveDate, value, "GuaranteedRatePeriodEffectiveDate", True)
			End Set
		End Property

		<DataField("guaranteed_rate_period_exp_date", True)> _
		<DataMember(Name:="GuaranteedRatePeriodExpirationDate", EmitDefaultValue:=False)> _
		Protected m_GuaranteedRatePeriodExpirationDate As InsDateTime
		Public Property GuaranteedRatePeriodExpirationDate() As InsDateTime
			Get
				Return m_GuaranteedRatePeriodExpirationDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_GuaranteedRatePeriodExpirationDate, value, "GuaranteedRatePeriodExpirationDate", True)
			End Set
		End Property

		<DataField("futurepremiumamount", True)> _
		<DataMember(Name:="FuturePremiumAmount", EmitDefaultValue:=False)> _
		Protected m_FuturePremiumAmount As Decimal
		Public Property FuturePremiumAmount() As Decimal
			Get
				Return m_FuturePremiumAmount
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_FuturePremiumAmount, value, "FuturePremiumAmount", True)
			End Set
		End Property

		<DataField("client_display_name", True)> _
		<DataMember(Name:="ClientDisplayName", EmitDefaultValue:=False)> _
		Protected m_ClientDisplayName As String
		Public Property ClientDisplayName() As String
			Get
				Return m_ClientDisplayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ClientDisplayName, value, "ClientDisplayName", True)
			End Set
		End Property

		<DataField("agency_display_name", True)> _
		<DataMember(Name:="AgencyDisplayName", EmitDefaultValue:=False)> _
		Protected m_AgencyDisplayName As String
		Public Property AgencyDisplayName() As String
			Get
				Return m_AgencyDisplayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AgencyDisplayName, value, "AgencyDisplayName", True)
			End Set
		End Property

		<DataField("agency_code", True)> _
		<DataMember(Name:="AgencyCode", EmitDefaultValue:=False)> _
		Protected m_AgencyCode As String
		Public Property AgencyCode() As String
			Get
				Return m_AgencyCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_AgencyCode, value, "AgencyCode", True)
			End Set
		End Property

		<DataField("underwriter_display_name", True)> _
		<DataMember(Name:="UnderwriterDisplayName", EmitDefaultValue:=False)> _
		Protected m_UnderwriterDisplayName As String
		Public Property UnderwriterDisplayName() As String
			Get
				Return m_UnderwriterDisplayName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_UnderwriterDisplayName, value, "UnderwriterDisplayName", True)
			End Set
		End Property

		<DataField("amount_to_renew", True)> _
		<DataMember(Name:="AmountToRenew", EmitDefaultValue:=False)> _
		Protected m_AmountToRenew As Decimal
		Public Property AmountToRenew() As Decimal
			Get
				Return m_AmountToRenew
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_AmountToRenew, value, "AmountToRenew", True)
			End Set
		End Property

		<DataField("unpaid_renewal", True)> _
		<DataMember(Name:="UnpaidRenewal", EmitDefaultValue:=False)> _
		Protected m_UnpaidRenewal As Boolean
		Public Property UnpaidRenewal() As Boolean
			Get
				Return m_UnpaidRenewal
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(m_UnpaidRenewal, value, "UnpaidRenewal", True)
			End Set
		End Property

		<DataField("renewal_ver", True)> _
		<DataMember(Name:="RenewalVer", EmitDefaultValue:=False)> _
		Protected m_RenewalVer As Integer
		Public Property RenewalVer() As Integer
			Get
				Return m_RenewalVer
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_RenewalVer, value, "RenewalVer", True)
			End Set
		End Property

		''' <summary>
		''' Runs just before the object is written. Each of the eleven strings that is Nothing,
		''' empty or whitespace-only becomes Nothing, which is String's default, so
		''' EmitDefaultValue:=False drops it instead of writing an empty element. Example: with
		''' m_AgencyCode holding three spaces, IsNullOrWhiteSpace is true, so the field is set to
		''' Nothing and omitted. OnSerializedMethod then sets it to String.Empty, so after
		''' serializing the live object holds an empty string, not the three spaces.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If (String.IsNullOrWhiteSpace(m_CurrentPolicy)) Then
				m_CurrentPolicy = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_DisplayName)) Then
				m_DisplayName = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_PolicyCurrentStatusDscr)) Then
				m_PolicyCurrentStatusDscr = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_BillMethodDscr)) Then
				m_BillMethodDscr = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_BillingPayplanDscr)) Then
				m_BillingPayplanDscr = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_BillToDscr)) Then
				m_BillToDscr = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_BillToDisplayName)) Then
				m_BillToDisplayName = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_ClientDisplayName)) Then
				m_ClientDisplayName = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_AgencyDisplayName)) Then
				m_AgencyDisplayName = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_AgencyCode)) Then
				m_AgencyCode = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_UnderwriterDisplayName)) Then
				m_UnderwriterDisplayName = Nothing
			End If
			' Dates follow the same idea through InsDateTime's own methods. A date that IsEmpty
			' reports as empty is switched to its SetToNothing state before writing, and the two
			' callbacks after writing and after reading switch it back with SetToEmpty.
			If (m_DueDate.IsEmpty()) Then
				m_DueDate.SetToNothing()
			End If
			If (m_LegalCancelDate.IsEmpty()) Then
				m_LegalCancelDate.SetToNothing()
			End If
			If (m_CancelDate.IsEmpty()) Then
				m_CancelDate.SetToNothing()
			End If
			If (m_GuaranteedRatePeriodEffectiveDate.IsEmpty()) Then
				m_GuaranteedRatePeriodEffectiveDate.SetToNothing()
			End If
			If (m_GuaranteedRatePeriodExpirationDate.IsEmpty()) Then
				m_GuaranteedRatePeriodExpirationDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Runs right after writing and undoes OnSerializingMethod, so the live object again holds
		''' String.Empty and empty dates. Between the two callbacks the fields really are Nothing.
		''' Code reading this object from another thread while it is being serialized can therefore
		''' see Nothing.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If (m_CurrentPolicy Is Nothing) Then
				m_CurrentPolicy = String.Empty
			End If
			If (m_DisplayName Is Nothing) Then
				m_DisplayName = String.Empty
			End If
			If (m_PolicyCurrentStatusDscr Is Nothing) Then
				m_PolicyCurrentStatusDscr = String.Empty
			End If
			If (m_BillMethodDscr Is Nothing) Then
				m_BillMethodDscr = String.Empty
			End If
			If (m_BillingPayplanDscr Is Nothing) Then
				m_BillingPayplanDscr = String.Empty
			End If
			If (m_BillToDscr Is Nothing) Then
				m_BillToDscr = String.Empty
			End If
			If (m_BillToDisplayName Is Nothing) Then
				m_BillToDisplayName = String.Empty
			End If
			If (m_ClientDisplayName Is Nothing) Then
				m_ClientDisplayName = String.Empty
			End If
			If (m_AgencyDisplayName Is Nothing) Then
				m_AgencyDisplayName = String.Empty
			End If
			If (m_AgencyCode Is Nothing) Then
				m_AgencyCode = String.Empty
			End If
			If (m_UnderwriterDisplayName Is Nothing) Then
				m_UnderwriterDisplayName = String.Empty
			End If
			If (m_DueDate.IsNothing()) Then
				m_DueDate.SetToEmpty()
			End If
			If (m_LegalCancelDate.IsNothing()) Then
				m_LegalCancelDate.SetToEmpty()
			End If
			If (m_CancelDate.IsNothing()) Then
				m_CancelDate.SetToEmpty()
			End If
			If (m_GuaranteedRatePeriodEffectiveDate.IsNothing()) Then
				m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
			End If
			If (m_GuaranteedRatePeriodExpirationDate.IsNothing()) Then
				m_GuaranteedRatePeriodExpirationDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Runs after a stream has been read into a new instance. The standard .NET serializers
		''' create that instance without calling New, and fields omitted from the stream are never
		''' assigned. Without this step, every blank string dropped by OnSerializingMethod would
		''' arrive as Nothing. The same eleven strings and five dates are restored here as in
		''' OnSerializedMethod.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If (m_CurrentPolicy Is Nothing) Then
				m_CurrentPolicy = String.Empty
			End If
			If (m_DisplayName Is Nothing) Then
				m_DisplayName = String.Empty
			End If
			If (m_PolicyCurrentStatusDscr Is Nothing) Then
				m_PolicyCurrentStatusDscr = String.Empty
			End If
			If (m_BillMethodDscr Is Nothing) Then
				m_BillMethodDscr = String.Empty
			End If
			If (m_BillingPayplanDscr Is Nothing) Then
				m_BillingPayplanDscr = String.Empty
			End If
			If (m_BillToDscr Is Nothing) Then
				m_BillToDscr = String.Empty
			End If
			If (m_BillToDisplayName Is Nothing) Then
				m_BillToDisplayName = String.Empty
			End If
			If (m_ClientDisplayName Is Nothing) Then
				m_ClientDisplayName = String.Empty
			End If
			If (m_AgencyDisplayName Is Nothing) Then
				m_AgencyDisplayName = String.Empty
			End If
			If (m_AgencyCode Is Nothing) Then
				m_AgencyCode = String.Empty
			End If
			If (m_UnderwriterDisplayName Is Nothing) Then
				m_UnderwriterDisplayName = String.Empty
			End If
			' Dates read back in their nothing state are returned to the empty state. Later
			' IsEmpty checks then see the same value the object held before it was written.
			If (m_DueDate.IsNothing()) Then
				m_DueDate.SetToEmpty()
			End If
			If (m_LegalCancelDate.IsNothing()) Then
				m_LegalCancelDate.SetToEmpty()
			End If
			If (m_CancelDate.IsNothing()) Then
				m_CancelDate.SetToEmpty()
			End If
			If (m_GuaranteedRatePeriodEffectiveDate.IsNothing()) Then
				m_GuaranteedRatePeriodEffectiveDate.SetToEmpty()
			End If
			If (m_GuaranteedRatePeriodExpirationDate.IsNothing()) Then
				m_GuaranteedRatePeriodExpirationDate.SetToEmpty()
			End If
		End Sub

	End Class

	''' <summary>
	''' Payment applies the Summary pattern to a smaller set of values: a transaction date, a policy
	''' id and number, a cash-in source id and description, an amount and an account cash id. It has
	''' two managed strings and one managed date.
	''' </summary>
	<Serializable()> Public Class Payment
		Inherits InsObject
		''' <summary>
		''' Only CurrentPolicy and BillingCashInSourceDscr are seeded. They are exactly the two
		''' strings the callbacks below manage, and TranDate is the only date they handle.
		''' </summary>
		Public Sub New()
			m_CurrentPolicy = String.Empty
			m_BillingCashInSourceDscr = String.Empty
		End Sub

		<DataField("tran_date", True)> _
		<DataMember(Name:="TranDate", EmitDefaultValue:=False)> _
		Protected m_TranDate As InsDateTime
		Public Property TranDate() As InsDateTime
			Get
				Return m_TranDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_TranDate, value, "TranDate", True)
			End Set
		End Property

		''' <summary>
		''' PolicyId and CurrentPolicy reuse the DataField keys and DataMember names found in
		''' Summary, but they are separate fields on a separate object. A Payment and a Summary
		''' share no storage.
		''' </summary>
		<DataField("policy_id", True)> _
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
		Protected m_PolicyId As Integer
		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_PolicyId, value, "PolicyId", True)
			End Set
		End Property

		<DataField("current_policy", True)> _
		<DataMember(Name:="CurrentPolicy", EmitDefaultValue:=False)> _
		Protected m_CurrentPolicy As String
		Public Property CurrentPolicy() As String
			Get
				Return m_CurrentPolicy
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_CurrentPolicy, value, "CurrentPolicy", True)
			End Set
		End Property

		<DataField("billingcashinsource_id", True)> _
		<DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)> _
		Protected m_BillingCashInSourceId As Integer
		Public Property BillingCashInSourceId() As Integer
			Get
				Return m_BillingCashInSourceId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BillingCashInSourceId, value, "BillingCashInSourceId", True)
			End Set
		End Property

		''' <summary>
		''' An Amount of 0 is omitted on write and reads back as 0. This class applies no sign or
		''' range check, so any Decimal is handed straight to SetFieldValue.
		''' </summary>
		<DataField("amount", True)> _
		<DataMember(Name:="Amount", EmitDefaultValue:=False)> _
		Protected m_Amount As Decimal
		Public Property Amount() As Decimal
			Get
				Return m_Amount
			End Get
			Set(ByVal value As Decimal)
				SetFieldValue(m_Amount, value, "Amount", True)
			End Set
		End Property

		<DataField("billingcashinsource_dscr", True)> _
		<DataMember(Name:="BillingCashInSourceDscr", EmitDefaultValue:=False)> _
		Protected m_BillingCashInSourceDscr As String
		Public Property BillingCashInSourceDscr() As String
			Get
				Return m_BillingCashInSourceDscr
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_BillingCashInSourceDscr, value, "BillingCashInSourceDscr", True)
			End Set
		End Property

		<DataField("billingaccountcash_id", True)> _
		<DataMember(Name:="BillingAccountCashId", EmitDefaultValue:=False)> _
		Protected m_BillingAccountCashId As Integer
		Public Property BillingAccountCashId() As Integer
			Get
				Return m_BillingAccountCashId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_BillingAccountCashId, value, "BillingAccountCashId", True)
			End Set
		End Property
		''' <summary>
		''' Same pre-write step as in Summary, applied to this class's fields. Blank strings become
		''' Nothing and an empty TranDate is put in its nothing state, so the output leaves them
		''' out.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If (String.IsNullOrWhiteSpace(m_CurrentPolicy)) Then
				m_CurrentPolicy = Nothing
			End If
			If (String.IsNullOrWhiteSpace(m_BillingCashInSourceDscr)) Then
				m_BillingCashInSourceDscr = Nothing
			End If
			If (m_TranDate.IsEmpty()) Then
				m_TranDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Restores the in-memory defaults immediately after writing. Text that was whitespace-only
		''' before serializing is therefore String.Empty afterward.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If (m_CurrentPolicy Is Nothing) Then
				m_CurrentPolicy = String.Empty
			End If
			If (m_BillingCashInSourceDscr Is Nothing) Then
				m_BillingCashInSourceDscr = String.Empty
			End If
			If (m_TranDate.IsNothing()) Then
				m_TranDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Restores the same defaults after reading. Deserialization does not run New, and fields
		''' omitted from the stream remain Nothing until this callback sets them.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If (m_CurrentPolicy Is Nothing) Then
				m_CurrentPolicy = String.Empty
			End If
			If (m_BillingCashInSourceDscr Is Nothing) Then
				m_BillingCashInSourceDscr = String.Empty
			End If
			If (m_TranDate.IsNothing()) Then
				m_TranDate.SetToEmpty()
			End If
		End Sub

	End Class

End Namespace
