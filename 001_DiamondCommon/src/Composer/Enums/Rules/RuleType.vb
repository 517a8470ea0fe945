' Enumerates the points at which rules run. These cover policy steps such as rating, issuing and
' saving; claim, feature, transaction and claimant edits; form rules for each risk area; post-save
' and post-submit claim hooks; billing validations; and custom rules for each area. Values follow
' declaration order from two explicit anchors, 1 and 63, and each EnumMember string repeats the
' resulting number for DataContract serialization. A new member can only go at the end, because
' inserting one elsewhere renumbers every later member and breaks its string.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Composer.Enums.Rules

#Region " RuleType Enum "

	''' <summary>
	''' RuleType enumeration
	''' </summary>
	<Serializable, DataContract(Name:="RuleType")>
	Public Enum RuleType

		''' <summary>
		''' Rating is fixed at 1, so the first block runs from 1 through 15 and no member is 0, the
		''' value an unset field holds.
		''' </summary>
		<EnumMember(Value:="1")> Rating = 1
		<EnumMember(Value:="2")> PromoteQuote
		<EnumMember(Value:="3")> Issuing
		<EnumMember(Value:="4")> Submitting
		<EnumMember(Value:="5")> PromoteApplication
		<EnumMember(Value:="6")> Saving
		<EnumMember(Value:="7")> SubmittingClaim
		<EnumMember(Value:="8")> EditingClaim
		<EnumMember(Value:="9")> SubmittingFeature
		<EnumMember(Value:="10")> EditingFeature
		<EnumMember(Value:="11")> SubmittingTransaction
		<EnumMember(Value:="12")> EditingTransaction
		<EnumMember(Value:="13")> SubmittingClaimant
		<EnumMember(Value:="14")> EditingClaimant
		''' <summary>
		''' Defaulting is 15 here, 4 in RuleCategory and 16 in RuleActionType, so these names do not
		''' line up numerically across the enums.
		''' </summary>
		<EnumMember(Value:="15")> Defaulting
		''' <summary>
		''' The explicit 63 leaves 16 through 62 unused. Without it, Driver_FormRule would follow
		''' Defaulting as 16, and every later value would disagree with its string.
		''' </summary>
		<EnumMember(Value:="63")> Driver_FormRule = 63
		<EnumMember(Value:="64")> Vehicle_FormRule
		<EnumMember(Value:="65")> Location_FormRule
		<EnumMember(Value:="66")> AdditionalInterest_FormRule
		<EnumMember(Value:="67")> Coverage_FormRule
		<EnumMember(Value:="68")> PolicyLevel_FormRule
		<EnumMember(Value:="69")> Operator_FormRule
		<EnumMember(Value:="70")> Applicant_FormRule
		<EnumMember(Value:="71")> AdditionalInsured_FormRule
		<EnumMember(Value:="72")> BarnBuilding_FormRule
		<EnumMember(Value:="73")> InlandMarine_FormRule
		<EnumMember(Value:="74")> RvWatercraft_FormRule
		<EnumMember(Value:="75")> SectionCoverage_FormRule
		<EnumMember(Value:="76")> Dwelling_FormRule
		<EnumMember(Value:="77")> ProcessForms_FormRule
		''' <summary>
		''' After PostIssuance at 78 there is no further anchor, so every value from here up to 142
		''' depends on exact declaration order.
		''' </summary>
		<EnumMember(Value:="78")> PostIssuance
		<EnumMember(Value:="79")> Navigation
		<EnumMember(Value:="80")> ClaimantExistingSave_ClaimFormRule
		<EnumMember(Value:="81")> ClaimantLossNoticeSave_ClaimFormRule
		<EnumMember(Value:="82")> ClaimantSave_ClaimFormRule
		<EnumMember(Value:="83")> ClaimClosure_ClaimFormRule
		<EnumMember(Value:="84")> ClaimControlSave_ClaimFormRule
		<EnumMember(Value:="85")> ClaimNewFeatureSave_ClaimFormRule
		<EnumMember(Value:="86")> ClaimExistingFeatureSave_ClaimFormRule
		<EnumMember(Value:="87")> ClaimExistingTransactionSave_ClaimFormRule
		<EnumMember(Value:="88")> ClaimTransactionSave_ClaimFormRule
		<EnumMember(Value:="89")> LossNoticeSave_ClaimFormRule
		<EnumMember(Value:="90")> VehicleSave_ClaimRule
		<EnumMember(Value:="91")> VehicleAppraisal_ClaimRule
		<EnumMember(Value:="92")> Litigation_ClaimRule
		<EnumMember(Value:="93")> PostRate
		<EnumMember(Value:="94")> NoteSave_ClaimRule
		<EnumMember(Value:="95")> Attachment_ClaimRule
		<EnumMember(Value:="96")> OrderPoliceReport_ClaimRule
		<EnumMember(Value:="97")> PropertyAppraisal_ClaimRule
		<EnumMember(Value:="98")> FeatureInactivity
		<EnumMember(Value:="99")> OpenCoverageReview
		<EnumMember(Value:="100")> MilestoneCompletion
		<EnumMember(Value:="101")> PropertySave
		<EnumMember(Value:="102")> Negotiation_ClaimRule
		<EnumMember(Value:="103")> PostSubmitClaim_ClaimRule
		<EnumMember(Value:="104")> PostSubmitClaimant_ClaimRule
		<EnumMember(Value:="105")> PostSubmitFeature_ClaimRule
		<EnumMember(Value:="106")> PostLitigation_ClaimRule
		<EnumMember(Value:="107")> ClaimClosed_ClaimRule
		<EnumMember(Value:="108")> VehiclePostSave_ClaimRule
		<EnumMember(Value:="109")> VehicleAppraisalPostSave_ClaimRule
		<EnumMember(Value:="110")> NotePostSave_ClaimRule
		<EnumMember(Value:="111")> AttachmentPostSave_ClaimRule
		<EnumMember(Value:="112")> OrderPoliceReportPostSave_ClaimRule
		<EnumMember(Value:="113")> PropertyAppraisalPostSave_ClaimRule
		<EnumMember(Value:="114")> PropertyPostSave
		<EnumMember(Value:="115")> NegotiationPostSave_ClaimRule
		<EnumMember(Value:="116")> FeatureClosed_ClaimRule
		''' <summary>
		''' Billing validation members start here at 117, right after the claim rule block.
		''' </summary>
		<EnumMember(Value:="117")> ValidateReceipt_BillingRule
		<EnumMember(Value:="118")> ValidateTransactionIssuance_BillingRule
		<EnumMember(Value:="119")> ValidatePayplanChange_BillingRule
		<EnumMember(Value:="120")> ValidateBillToChange_BillingRule
		<EnumMember(Value:="121")> ValidateSubmitRefundCheck_BillingRule
		<EnumMember(Value:="122")> ValidateAdjustment_BillingRule
		<EnumMember(Value:="123")> ValidateAdjustmentBillingCashType_BillingRule
		<EnumMember(Value:="124")> PostIssuance_BillingRule
		''' <summary>
		''' BillingFormRule here is 125, while RuleCategory.BillingFormRule is 8; the shared name
		''' does not mean a shared value.
		''' </summary>
		<EnumMember(Value:="125")> BillingFormRule
		<EnumMember(Value:="126")> DeniedClaim_ClaimFormRule
		<EnumMember(Value:="127")> DeniedFeature_ClaimFormRule
		<EnumMember(Value:="128")> SaveNegotiation_ClaimFormRule
		<EnumMember(Value:="129")> Rule
		<EnumMember(Value:="130")> PostEditClaim_ClaimRule
		<EnumMember(Value:="131")> PostEditClaimant_ClaimRule
		<EnumMember(Value:="132")> PostEditFeature_ClaimRule
		<EnumMember(Value:="133")> PostEditTransaction_ClaimRule
		<EnumMember(Value:="134")> PostSubmitTransaction_ClaimRule
		<EnumMember(Value:="135")> CCCTransmission_ClaimRule
		<EnumMember(Value:="136")> Custom_PolicyRule
		<EnumMember(Value:="137")> Custom_ClaimRule
		<EnumMember(Value:="138")> Custom_BillingRule
		<EnumMember(Value:="139")> PostPromote
		<EnumMember(Value:="140")> ClaimInactivity
		<EnumMember(Value:="141")> ClaimantInactivity
		''' <summary>
		''' WitnessSave comes 79 members after the 63 anchor, so 63 plus 79 gives 142, matching its
		''' string.
		''' </summary>
		<EnumMember(Value:="142")> WitnessSave

	End Enum

#End Region

End Namespace
