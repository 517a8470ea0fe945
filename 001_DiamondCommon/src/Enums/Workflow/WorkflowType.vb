' Workflow type id values, exposed for XML, SOAP and data contract serialization under one shared
' namespace. Data contract serialization writes each member as the text of its number.
' XmlSerializer, which finds no XmlEnum attributes here, writes the member name instead, so both
' the names and the numbers must stay fixed. Unlike the open tasks enums, this one is Integer
' based. The gaps between values and the order of the members carry no meaning.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Workflow
	''' <summary>
	''' Workflow type ID values
	''' </summary>
	<Serializable>
	<XmlType([Namespace]:="http://www.ralrolor.com/common/enums/workflow")>
	<XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/workflow")>
	<SoapType([Namespace]:="http://www.ralrolor.com/common/enums/workflow")>
	<DataContract(Name:="WorkflowType")>
	Public Enum WorkflowType
		''' <summary>
		''' Browsable(False) hides this member from designers and property grids that honor the
		''' attribute; it is also what an unset WorkflowType reads as.
		''' </summary>
		<EnumMember(Value:="0")> <Browsable(False)> NotAssigned = 0   '<-- this record is not actually in the table.  It should not be used for branching anywhere.
		<EnumMember(Value:="1")> PolPendNewBus = 1
		<EnumMember(Value:="2")> ClaimPendTrans = 2
		<EnumMember(Value:="3")> Diary = 3   'wfpt_pend_alt_id = 'D', wfpt_pend_module = 'X'
		''' <summary>
		''' No member has the value 4; keep that gap instead of shifting later members down, because
		''' each member's number is its serialized value.
		''' </summary>
		<EnumMember(Value:="5")> ClaimPendAdjAssign = 5

		<EnumMember(Value:="6")> ClaimPendDataEntry = 6
		'Possibly not used.
		<EnumMember(Value:="7")> ClaimAwaitingReview = 7

		<EnumMember(Value:="8")> ClaimNotifyUnder = 8

		<EnumMember(Value:="9")> PolPendEndorsement = 9
		<EnumMember(Value:="10")> PolPendCancel = 10
		<EnumMember(Value:="11")> PolPendReinstate = 11
		<EnumMember(Value:="12")> PolPendRenewal = 12

		''' <summary>
		''' Only some members carry Description text; for the rest, code that reads
		''' DescriptionAttribute finds none, and the member name is the only label given here.
		''' </summary>
		<EnumMember(Value:="13")> <Description("Policy Diary")> PolicyDiary = 13
		<EnumMember(Value:="14")> <Description("Claim Diary")> ClaimsDiary = 14
		<EnumMember(Value:="15")> RewriteFull = 15
		<EnumMember(Value:="16")> <Description("Choicepoint Diary")> ChoicePointDiary = 16
		<EnumMember(Value:="17")> RenewalOfferReadyForDataEntry = 17

		<EnumMember(Value:="18")> ClaimAwaitingStopPmtDecision = 18
		<EnumMember(Value:="19")> ClaimStopPaymentApproved = 19
		<EnumMember(Value:="20")> ClaimStopPaymentRejected = 20

		<EnumMember(Value:="21")> RenewalUnderwritingReadyForDataEntry = 21
		<EnumMember(Value:="22")> RewriteProRata = 22

		<EnumMember(Value:="23")> ClaimStopPaymentReversed = 23
		<EnumMember(Value:="24")> NonRenewalReadyForDataEntry = 24

		<EnumMember(Value:="25")> UnderwriterReview = 25
		<EnumMember(Value:="26")> PolicyDiaryNotDeleteOnIssue = 26  'Workflow type id must also be added to the workflow_types_not_delete_on_issue object in the SessionCacheMultiple class.
		<EnumMember(Value:="27")> ClaimantLitigation = 27
		<EnumMember(Value:="28")> ClaimantMissingMedicareInfo = 28
		<EnumMember(Value:="29")> PremiumAuditReadyForDataEntry = 29
		<EnumMember(Value:="30")> MedicareClaimant = 30

		<EnumMember(Value:="31")> ClaimPendTransApproved = 31
		<EnumMember(Value:="32")> ClaimPendTransRejected = 32
		<EnumMember(Value:="33")> ClaimScheduledPaymentPendingRelease = 33

		<EnumMember(Value:="34")> PoliceReportReceived = 34
		<EnumMember(Value:="35")> RenewalWorksheet = 35
		<EnumMember(Value:="36")> ISOClaimSearchMatch = 36
		<EnumMember(Value:="37")> ISOClaimSearchError = 37

		<EnumMember(Value:="38")> CCCAppraisalEventReceived = 38
		<EnumMember(Value:="39")> CCCAppraisalEstimateReceived = 39
		<EnumMember(Value:="40")> CCCAppraisalDocumentationReceived = 40
		<EnumMember(Value:="41")> <Description("Automatic Transaction For No Response")> AutomaticTransactionForNoResponse = 41
		<EnumMember(Value:="42")> SalvageAttachment = 42
		<EnumMember(Value:="43")> RatingPostRatingApprovalRule = 43
		<EnumMember(Value:="44")> ClientDataRules = 44

		<EnumMember(Value:="45")> AdditionalInterestUpdate = 45

		<EnumMember(Value:="46")> SIU = 46

		<EnumMember(Value:="47")> ACDAppraisalAttachmentReceived = 47
		<EnumMember(Value:="48")> ACDAppraiserDataReceived = 48
		<EnumMember(Value:="49")> ACDAppraisalEstimateReceived = 49
		<EnumMember(Value:="50")> ClaimForm = 50

		<EnumMember(Value:="51")> MitchellAppraisalReceived = 51
		<EnumMember(Value:="52")> MitchellTotalLossEvaluationReceived = 52

		<EnumMember(Value:="53")> IAALifeCycleUpdateReceived = 53
		<EnumMember(Value:="54")> FaultIndicatorReview = 54

		<EnumMember(Value:="55")> XactwareAppraisalEstimateReceived = 55
		<EnumMember(Value:="56")> XactwareStatusEventReceived = 56
		<EnumMember(Value:="57")> TransactionEditedForCorrection = 57
		<EnumMember(Value:="58")> <Description("Xactware Custom Document Export Received")> XactwareCustomDocumentExportReceived = 58

		<EnumMember(Value:="59")> <Description("MSP Navigator Invalid Data")> MSPNavigatorInvalidData = 59
		<EnumMember(Value:="60")> <Description("MSP Navigator Claimant Medicare Eligible")> MSPNavigatorClaimantMedicareEligible = 60

		<EnumMember(Value:="61")> <Description("Claims Custom Type 1")> ClaimsCustomType1 = 61
		<EnumMember(Value:="62")> <Description("Claims Custom Type 2")> ClaimsCustomType2 = 62
		''' <summary>
		''' Claim (63) is the highest value. A new type takes the next unused number, with an
		''' EnumMember value that matches it, because that string is what data contract
		''' serialization writes.
		''' </summary>
		<EnumMember(Value:="63")> Claim = 63

	End Enum
End Namespace
