' Holds a flat record that links a billing cash amount to policy, agency, producer, client and
' billing account identifiers, with check, apply, effective and expiration dates. Each field is
' bound to a data column by DataField and to a data-contract member by DataMember.
' EmitDefaultValue:=False keeps zero numbers and Nothing strings out of the serialized output. The
' three serialization callbacks work as a set around every write and read. Blank strings and empty
' dates are dropped while writing, then put back right after. After reading, missing ones are
' filled in, so a live instance never holds Nothing in its string fields.
Imports Diamond.Common.Attributes

Namespace Objects.Policy.Agency

	''' <summary>
	''' The fixed contract namespace and each DataMember Name together make up the wire identity of
	''' this type. Renaming either one stops it from matching data written, or expected, under the
	''' old names.
	''' </summary>
	<Serializable()>
	<System.Runtime.Serialization.DataContractAttribute(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class AgencyCommissionPaidPremium
		Inherits InsPolicyObject

#Region "Fields"

		''' <summary>
		''' RenewalVer through BillingChargesCreditsTypeId are plain integers. Because
		''' EmitDefaultValue is False, a value of 0 is not written and a missing member reads back
		''' as 0, so a real 0 and an absent value look the same to a reader.
		''' </summary>
		<DataField("renewal_ver")>
		<System.Runtime.Serialization.DataMember(Name:="RenewalVer", EmitDefaultValue:=False)>
		Protected m_RenewalVer As Integer

		''' <summary>
		''' BillingCashNum, BillingCashDetailNum and BillingChargeCreditNum each map to their own
		''' column, so a record can name a cash entry, a cash detail line and a charge/credit entry
		''' at the same time.
		''' </summary>
		<DataField("billingcash_num")>
		<System.Runtime.Serialization.DataMember(Name:="BillingCashNum", EmitDefaultValue:=False)>
		Protected m_BillingCashNum As Integer

		<DataField("billingcashdetail_num")>
		<System.Runtime.Serialization.DataMember(Name:="BillingCashDetailNum", EmitDefaultValue:=False)>
		Protected m_BillingCashDetailNum As Integer

		<DataField("billingchargecredit_num")>
		<System.Runtime.Serialization.DataMember(Name:="BillingChargeCreditNum", EmitDefaultValue:=False)>
		Protected m_BillingChargeCreditNum As Integer

		''' <summary>
		''' The three type ids pair with the cash, cash detail and charge/credit numbers above. Each
		''' follows the same zero-is-omitted rule.
		''' </summary>
		<DataField("billingcashtype_id")>
		<System.Runtime.Serialization.DataMember(Name:="BillingCashTypeId", EmitDefaultValue:=False)>
		Protected m_BillingCashTypeId As Integer

		<DataField("billingcashdetailtype_id")>
		<System.Runtime.Serialization.DataMember(Name:="BillingCashDetailTypeId", EmitDefaultValue:=False)>
		Protected m_BillingCashDetailTypeId As Integer

		<DataField("billingchargescreditstype_id")>
		<System.Runtime.Serialization.DataMember(Name:="BillingChargesCreditsTypeId", EmitDefaultValue:=False)>
		Protected m_BillingChargesCreditsTypeId As Integer

		''' <summary>
		''' A zero Amount is left out of the serialized form and deserializes as 0D, so a record
		''' with no amount and one with an explicit zero amount are indistinguishable after a round
		''' trip.
		''' </summary>
		<DataField("amount")>
		<System.Runtime.Serialization.DataMember(name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As Decimal

		''' <summary>
		''' Reference, DisplayName and PolicyNumber are the string fields the serialization
		''' callbacks normalize. A new string field needs matching lines in all three callbacks to
		''' get the same empty-versus-Nothing handling.
		''' </summary>
		<DataField("reference")>
		<System.Runtime.Serialization.DataMember(name:="Reference", EmitDefaultValue:=False)>
		Protected m_Reference As String

		<DataField("display_name")>
		<System.Runtime.Serialization.DataMember(name:="DisplayName", EmitDefaultValue:=False)>
		Protected m_DisplayName As String

		''' <summary>
		''' The data column is named policy while the contract member is PolicyNumber. The two names
		''' are independent, so changing one does not require changing the other.
		''' </summary>
		<DataField("policy")>
		<System.Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
		Protected m_PolicyNumber As String

		''' <summary>
		''' BillMethodId, BillingCashInSourceId, PolicyCurrentStatusId and CompanyStateLobId are
		''' integer ids that travel only when non-zero.
		''' </summary>
		<DataField("billmethod_id")>
		<System.Runtime.Serialization.DataMember(Name:="BillMethodId", EmitDefaultValue:=False)>
		Protected m_BillMethodId As Integer

		<DataField("billingcashinsource_id")>
		<System.Runtime.Serialization.DataMember(Name:="BillingCashInSourceId", EmitDefaultValue:=False)>
		Protected m_BillingCashInSourceId As Integer

		<DataField("policycurrentstatus_id")>
		<System.Runtime.Serialization.DataMember(name:="PolicyCurrentStatusId", EmitDefaultValue:=False)>
		Protected m_PolicyCurrentStatusId As Integer

		<DataField("companystatelob_id")>
		<System.Runtime.Serialization.DataMember(name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Protected m_CompanyStateLobId As Integer

		''' <summary>
		''' AgencyId and AgencyProducerId are plain Integer here, unlike the IdValue ids used by the
		''' other agency objects. A value of 0 is therefore simply omitted when serializing.
		''' </summary>
		<DataField("agency_id")>
		<System.Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)>
		Protected m_AgencyId As Integer

		<DataField("agencyproducer_id")>
		<System.Runtime.Serialization.DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)>
		Protected m_AgencyProducerId As Integer

		''' <summary>
		''' The four InsDateTime fields are checked with IsEmpty and IsNothing in the callbacks, so
		''' their empty state is kept out of the serialized output in the same way as blank strings.
		''' </summary>
		<DataField("check_date")>
		<System.Runtime.Serialization.DataMember(Name:="CheckDate", EmitDefaultValue:=False)>
		Protected m_CheckDate As InsDateTime

		<DataField("apply_date")>
		<System.Runtime.Serialization.DataMember(Name:="ApplyDate", EmitDefaultValue:=False)>
		Protected m_ApplyDate As InsDateTime

		<DataField("eff_date")>
		<System.Runtime.Serialization.DataMember(Name:="EffDate", EmitDefaultValue:=False)>
		Protected m_EffDate As InsDateTime

		<DataField("exp_date")>
		<System.Runtime.Serialization.DataMember(Name:="ExpDate", EmitDefaultValue:=False)>
		Protected m_ExpDate As InsDateTime

		''' <summary>
		''' The contract member name is TransactionTypeID with capital ID, unlike the Id spelling
		''' used elsewhere. Contract names are matched exactly, so it must stay as written.
		''' </summary>
		<DataField("transactiontype_id")>
		<System.Runtime.Serialization.DataMember(Name:="TransactionTypeID", EmitDefaultValue:=False)>
		Protected m_TransactionTypeID As Integer

		''' <summary>
		''' ClientId and BillingAccountId close the set of integer keys and follow the same
		''' zero-is-omitted rule.
		''' </summary>
		<DataField("client_id")>
		<System.Runtime.Serialization.DataMember(Name:="ClientId", EmitDefaultValue:=False)>
		Protected m_ClientId As Integer

		<DataField("billingaccount_id")>
		<System.Runtime.Serialization.DataMember(Name:="BillingAccountId", EmitDefaultValue:=False)>
		Protected m_BillingAccountId As Integer

#End Region

#Region "Properties"

		''' <summary>
		''' Every setter hands the field, the new value and the property's name to the inherited
		''' SetFieldValue rather than assigning directly. NameOf keeps that name in step if a
		''' property is renamed.
		''' </summary>
		Public Property RenewalVer As Integer
			Get
				Return m_RenewalVer
			End Get
			Set(value As Integer)
				SetFieldValue(m_RenewalVer, value, NameOf(RenewalVer))
			End Set
		End Property

		Public Property BillingCashNum As Integer
			Get
				Return m_BillingCashNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingCashNum, value, NameOf(BillingCashNum))
			End Set
		End Property

		Public Property BillingCashDetailNum As Integer
			Get
				Return m_BillingCashDetailNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingCashDetailNum, value, NameOf(BillingCashDetailNum))
			End Set
		End Property

		Public Property BillingChargeCreditNum As Integer
			Get
				Return m_BillingChargeCreditNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingChargeCreditNum, value, NameOf(BillingChargeCreditNum))
			End Set
		End Property

		Public Property BillingCashTypeId As Integer
			Get
				Return m_BillingCashTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingCashTypeId, value, NameOf(BillingCashTypeId))
			End Set
		End Property

		Public Property BillingCashDetailTypeId As Integer
			Get
				Return m_BillingCashDetailTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingCashDetailTypeId, value, NameOf(BillingCashDetailTypeId))
			End Set
		End Property

		Public Property BillingChargesCreditsTypeId As Integer
			Get
				Return m_BillingChargesCreditsTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingChargesCreditsTypeId, value, NameOf(BillingChargesCreditsTypeId))
			End Set
		End Property

		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_Amount, value, NameOf(Amount))
			End Set
		End Property

		Public Property Reference As String
			Get
				Return m_Reference
			End Get
			Set(value As String)
				SetFieldValue(m_Reference, value, NameOf(Reference))
			End Set
		End Property

		Public Property DisplayName As String
			Get
				Return m_DisplayName
			End Get
			Set(value As String)
				SetFieldValue(m_DisplayName, value, NameOf(DisplayName))
			End Set
		End Property

		Public Property PolicyNumber As String
			Get
				Return m_PolicyNumber
			End Get
			Set(value As String)
				SetFieldValue(m_PolicyNumber, value, NameOf(PolicyNumber))
			End Set
		End Property

		Public Property BillMethodId As Integer
			Get
				Return m_BillMethodId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillMethodId, value, NameOf(BillMethodId))
			End Set
		End Property

		Public Property BillingCashInSourceId As Integer
			Get
				Return m_BillingCashInSourceId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingCashInSourceId, value, NameOf(BillingCashInSourceId))
			End Set
		End Property

		Public Property PolicyCurrentStatusId As Integer
			Get
				Return m_PolicyCurrentStatusId
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyCurrentStatusId, value, NameOf(PolicyCurrentStatusId))
			End Set
		End Property

		Public Property CompanyStateLobId As Integer
			Get
				Return m_CompanyStateLobId
			End Get
			Set(value As Integer)
				SetFieldValue(m_CompanyStateLobId, value, NameOf(CompanyStateLobId))
			End Set
		End Property

		Public Property AgencyId As Integer
			Get
				Return m_AgencyId
			End Get
			Set(value As Integer)
				SetFieldValue(m_AgencyId, value, NameOf(AgencyId))
			End Set
		End Property

		Public Property AgencyProducerId As Integer
			Get
				Return m_AgencyProducerId
			End Get
			Set(value As Integer)
				SetFieldValue(m_AgencyProducerId, value, NameOf(AgencyProducerId))
			End Set
		End Property

		Public Property CheckDate As InsDateTime
			Get
				Return m_CheckDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_CheckDate, value, NameOf(CheckDate))
			End Set
		End Property

		Public Property ApplyDate As InsDateTime
			Get
				Return m_ApplyDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_ApplyDate, value, NameOf(ApplyDate))
			End Set
		End Property

		Public Property EffDate As InsDateTime
			Get
				Return m_EffDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_EffDate, value, NameOf(EffDate))
			End Set
		End Property

		Public Property ExpDate As InsDateTime
			Get
				Return m_ExpDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_ExpDate, value, NameOf(ExpDate))
			End Set
		End Property

		Public Property TransactionTypeID As Integer
			Get
				Return m_TransactionTypeID
			End Get
			Set(value As Integer)
				SetFieldValue(m_TransactionTypeID, value, NameOf(TransactionTypeID))
			End Set
		End Property

		Public Property ClientId As Integer
			Get
				Return m_ClientId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClientId, value, NameOf(ClientId))
			End Set
		End Property

		Public Property BillingAccountId As Integer
			Get
				Return m_BillingAccountId
			End Get
			Set(value As Integer)
				SetFieldValue(m_BillingAccountId, value, NameOf(BillingAccountId))
			End Set
		End Property

#End Region

#Region "On Serialization Methods"

		''' <summary>
		''' Runs just before the fields are read for writing. Blank or whitespace-only strings
		''' become Nothing so EmitDefaultValue:=False drops them, and empty dates switch to their
		''' nothing state. For example, a Reference of "  " is not written at all.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(m_Reference) Then m_Reference = Nothing
			If String.IsNullOrWhiteSpace(m_DisplayName) Then m_DisplayName = Nothing
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
			If m_CheckDate.IsEmpty Then m_CheckDate.SetToNothing()
			If m_ApplyDate.IsEmpty Then m_ApplyDate.SetToNothing()
			If m_EffDate.IsEmpty Then m_EffDate.SetToNothing()
			If m_ExpDate.IsEmpty Then m_ExpDate.SetToNothing()
		End Sub

		''' <summary>
		''' Runs after writing and returns the instance to its normal state: strings nulled above
		''' become String.Empty and nothing dates become empty again. A Reference that held "  "
		''' therefore comes out of serialization as "", not its original whitespace.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_Reference Is Nothing Then m_Reference = String.Empty
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
			If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
			If m_ApplyDate.IsNothing Then m_ApplyDate.SetToEmpty()
			If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
			If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()
		End Sub

		''' <summary>
		''' Members left out of the input are never assigned, and data-contract and binary
		''' deserialization skip the constructor, so those strings arrive as Nothing. This restores
		''' the same empty-string and empty-date state that OnSerializedMethod leaves after a write.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			If m_Reference Is Nothing Then m_Reference = String.Empty
			If m_DisplayName Is Nothing Then m_DisplayName = String.Empty
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
			If m_CheckDate.IsNothing Then m_CheckDate.SetToEmpty()
			If m_ApplyDate.IsNothing Then m_ApplyDate.SetToEmpty()
			If m_EffDate.IsNothing Then m_EffDate.SetToEmpty()
			If m_ExpDate.IsNothing Then m_ExpDate.SetToEmpty()
		End Sub

#End Region

	End Class

End Namespace
