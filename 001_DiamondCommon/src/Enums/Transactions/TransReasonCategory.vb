' Lists the reason categories a policy transaction can carry, with a fixed code for each. They
' cover cancellations, reinstatements, rewrites, renewals, audits and DMV resubmission. Under the
' data contract each member is written as the text of its number. Renaming a member leaves stored
' data readable, but changing or reusing a number does not. Most members from 24 on also carry a
' Description with a readable label.
Imports System.Runtime.Serialization

Namespace Enums.Transactions
	<DataContract(Name:="TransReasonCategory"), Serializable()>
	Public Enum TransReasonCategory As Integer
		''' <summary>
		''' Zero is the default of any unset field of this type, so an uninitialized value reads as
		''' General.
		''' </summary>
		<EnumMember(Value:="0")> General = 0
		<EnumMember(Value:="1")> NonPaymentCancellation = 1
		<EnumMember(Value:="2")> NewBusiness = 2
		<EnumMember(Value:="3")> AutoRenewal = 3
		<EnumMember(Value:="4")> InsuredRequestShortRateCancel = 4
		<EnumMember(Value:="5")> Deny = 5
		<EnumMember(Value:="6")> AutomaticNonRenewal = 6
		<EnumMember(Value:="7")> ReinstateWithLapse = 7
		<EnumMember(Value:="8")> ReinstatementOfNonRenewal = 8
		<EnumMember(Value:="9")> RewriteWithLapse = 9
		<EnumMember(Value:="10")> RewriteProRataWithLapse = 10
		<EnumMember(Value:="11")> NewBusinessAsRenewal = 11
		<EnumMember(Value:="12")> ExperienceModAnniversaryRated = 12
		<EnumMember(Value:="13")> ExperienceModChange = 13
		<EnumMember(Value:="14")> ResubmitToDMV = 14
		<EnumMember(Value:="15")> PremiumAudit = 15
		<EnumMember(Value:="16")> ReverseAudit = 16
		<EnumMember(Value:="17")> ReinstateAudit = 17
		<EnumMember(Value:="18")> PackagePartCancellation = 18
		<EnumMember(Value:="19")> Terminated = 19
		<EnumMember(Value:="20")> RenewalOfferVersionStays = 20
		<EnumMember(Value:="21")> ReinstateWithLapseNewPolicy = 21
		<EnumMember(Value:="22")> ShortRateCancellation = 22
		<EnumMember(Value:="23")> IgnoreMinimumEarnedPremiumOnCancel = 23
		''' <summary>
		''' From here on most members carry a Description, so code that reads it gets readable text
		''' instead of the member name.
		''' </summary>
		<EnumMember(Value:="24"), System.ComponentModel.Description("Cancellation due to OFAC match")> CancellationDueToOFACMatch = 24
		<EnumMember(Value:="25"), System.ComponentModel.Description("Agency Web do not Automatically Issue Cancellation")> AgencyWebDoNotAutomaticIssueCancellation = 25
		<EnumMember(Value:="26"), System.ComponentModel.Description("Agency Web Renewal Underwriting For Renewal Offer")> AgencyWebRenewalUnderwritingForRenewalOffer = 26
		<EnumMember(Value:="27"), System.ComponentModel.Description("Automatically Add Entities to the Fraud Prevention Restricted Entity List")> AutomaticallyAddEntitiesToFraudPreventionRestrictedEntityList = 27
		<EnumMember(Value:="28"), System.ComponentModel.Description("Automatically Remove Entities to the Fraud Prevention Restricted Entity List")> AutomaticallyRemoveEntitiesToFraudPreventionRestrictedEntityList = 28
		<EnumMember(Value:="29"), System.ComponentModel.Description("Company Initiated Manual Cancellation")> CompanyInitiatedManualCancellation = 29
		<EnumMember(Value:="30"), System.ComponentModel.Description("Policy will be rewritten without any connection to previous policy")> UnlinkedRewrite = 30
		''' <summary>
		''' These three members have no Description, unlike the members around them, so a label
		''' lookup for them finds none.
		''' </summary>
		<EnumMember(Value:="31")> ChangeInAgency = 31
		<EnumMember(Value:="32")> RemoteESignAutoManCancel = 32
		<EnumMember(Value:="33")> WaiveChangeInPremium = 33
		<EnumMember(Value:="34"), System.ComponentModel.Description("Rewrite mono-line policy into package policy")> RewriteMonoLinePolicyIntoPackagePolicy = 34
		<EnumMember(Value:="35"), System.ComponentModel.Description("Rewrite Pro-Rata with new rates")> RewriteProRataWithNewRates = 35
		<EnumMember(Value:="36"), System.ComponentModel.Description("Renewal Rewrite ProRata")> RenewalRewriteProRata = 36
		<EnumMember(Value:="37"), System.ComponentModel.Description("Cancellation Correction")> CancellationCorrection = 37
		<EnumMember(Value:="38"), System.ComponentModel.Description("Rewrite Full to a New Policy with the Same Policy Number")> RewriteFullToANewPolicyWithTheSamePolicyNumber = 38
		<EnumMember(Value:="39"), System.ComponentModel.Description("Rewrite Full to a Renewal with the Same Policy Number")> RewriteFullToARenewalWithTheSamePolicyNumber = 39
		<EnumMember(Value:="40"), System.ComponentModel.Description("Cancel-Rewrite New Client Id")> CancelRewriteNewClientId = 40
		<EnumMember(Value:="41"), System.ComponentModel.Description("Cancel-Rewrite for Effective Date Change Only")> CancelRewriteEffectiveDateChangeOnly = 41
		<EnumMember(Value:="42"), System.ComponentModel.Description("Reissued Renewal Offer")> ReissuedRenewalOffer = 42
		<EnumMember(Value:="43"), System.ComponentModel.Description("System Calculated Trans Effective Date")> SystemCalculatedTransEffectiveDate = 43
		''' <summary>
		''' The codes jump from 43 to 45. No member has 44, so Enum.IsDefined returns False for it
		''' and a serialized 44 matches no contract member.
		''' </summary>
		<EnumMember(Value:="45"), System.ComponentModel.Description("Allow Non-Renewal Outside Policy Term")> AllowNonRenewalOutsidePolicyTerm = 45
		''' <summary>
		''' Because 44 is skipped, the 46 members run from 0 to 46. Treating the member count as a
		''' bound (indices 0 to 45) would take in the unused 44 and leave out this member.
		''' </summary>
		<EnumMember(Value:="46"), System.ComponentModel.Description("Cancel-Rewrite with the Same Policy Number")> CancelRewritewiththeSamePolicyNumber = 46
	End Enum
End Namespace
