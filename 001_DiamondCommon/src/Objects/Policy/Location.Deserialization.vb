' Repairs a Location right after it is deserialized, so that none of the string fields listed here
' is left as Nothing. The serializer calls OnDeserializedMethod once the object has been filled
' from the stream. Each listed string field that arrived as Nothing is replaced with String.Empty.
' Each listed date wrapper that reports IsNothing is reset through its own SetToEmpty. Each check
' stands alone, so the order of the lines does not matter, and running the method a second time
' changes nothing.
Option Strict On

Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Business
Imports Diamond.Common.Enums.Legacy.Policy
Imports Diamond.Common.ErrorSvc.Common
Imports Diamond.Common.Objects.CoverageSchema
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.ReplacementCost

Namespace Objects.Policy
    Partial Public Class Location
        Inherits InsPolicyEntity


#Region " OLD System Deserialization Code "

        ' The following method in this Partial Class was added to deal with legacy conditions at a customer.
        ' There are existing policies in DIA that had been saved in a state that caused initialization errors
        ' in the Location object when deserializing after Hotfix 9.
        ' This logic is used to set any string values that are Nothing to an empty string.
        ' THIS CODE SHOULD NOT BE REMOVED ONCE DIAMOND HAS BEEN RELEASED AND IS WIDELY USED.
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Only Nothing is replaced: a value that arrived as text, whitespace or an empty
            ' string is left as it was, so real data from the stream is never overwritten.
            If m_FarmTypeOtherDescription Is Nothing Then m_FarmTypeOtherDescription = String.Empty
            If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
            If m_FireProtectionArea Is Nothing Then m_FireProtectionArea = String.Empty
            If m_ExtendedPropertiesXML Is Nothing Then m_ExtendedPropertiesXML = String.Empty

            ' Every line follows the same test-then-assign pattern, so adding a new string field
            ' to Location only needs one more line like this if it should never be Nothing after
            ' load.
            If m_HouseKeepingCondition Is Nothing Then m_HouseKeepingCondition = String.Empty
            If m_LegalDescription Is Nothing Then m_LegalDescription = String.Empty
            If m_MobileHomeMake Is Nothing Then m_MobileHomeMake = String.Empty
            If m_MobileHomeModel Is Nothing Then m_MobileHomeModel = String.Empty
            If m_MobileHomeVIN Is Nothing Then m_MobileHomeVIN = String.Empty
            If m_OilTankLocation Is Nothing Then m_OilTankLocation = String.Empty
            If m_PrimaryHeatingTypeOtherDescription Is Nothing Then m_PrimaryHeatingTypeOtherDescription = String.Empty
            ' After this point, code that reads these fields can call string members such as
            ' Length or Trim on them without a null check. A field that arrived as Nothing now
            ' gives Length 0 instead of throwing.
            If m_RctValue Is Nothing Then m_RctValue = String.Empty
            If m_RoofTypeDescription Is Nothing Then m_RoofTypeDescription = String.Empty
            If m_SecondaryHeatingTypeOtherDescription Is Nothing Then m_SecondaryHeatingTypeOtherDescription = String.Empty
            If m_ShoreDistance Is Nothing Then m_ShoreDistance = String.Empty
            If m_SinkHoleIndex Is Nothing Then m_SinkHoleIndex = String.Empty
            If m_SubTerritoryNumber Is Nothing Then m_SubTerritoryNumber = String.Empty
            If m_TypeOfExposure Is Nothing Then m_TypeOfExposure = String.Empty

            ' Once this has run, an Is Nothing test on this field is False even when nothing was
            ' stored. Callers deciding whether a value is present should test for an empty string
            ' instead.
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty

            If m_IndividualRiskDescription Is Nothing Then m_IndividualRiskDescription = String.Empty
            If m_DesignatedPremisesDescription Is Nothing Then m_DesignatedPremisesDescription = String.Empty

            ' Values that look numeric, such as width and length, are given an empty string here,
            ' not zero, so any code that parses them must accept "" as well as digits.
            If m_Width Is Nothing Then m_Width = String.Empty
            If m_Length Is Nothing Then m_Length = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty

            If m_DescriptionBusiness Is Nothing Then m_DescriptionBusiness = String.Empty
            If m_DescriptionOccupancy Is Nothing Then m_DescriptionOccupancy = String.Empty

            ' Factor and loss-settlement values are normalized the same way. An empty string here
            ' means nothing came from the stream, not a computed result.
            If m_HurricaneComponentFactor Is Nothing Then m_HurricaneComponentFactor = String.Empty
            If m_LossSettlementCovD Is Nothing Then m_LossSettlementCovD = String.Empty
            If m_LossSettlementCovC Is Nothing Then m_LossSettlementCovC = String.Empty
            If m_LossSettlementCovB Is Nothing Then m_LossSettlementCovB = String.Empty
            If m_LossSettlementCovA Is Nothing Then m_LossSettlementCovA = String.Empty
            If m_SecondaryHeating Is Nothing Then m_SecondaryHeating = String.Empty
            If m_PrimaryHeating Is Nothing Then m_PrimaryHeating = String.Empty

            ' Each consent and individual-risk field is checked on its own, so one of them can be
            ' empty while a related one keeps its text.
            If m_ConsentToRateEliminatedCoverage Is Nothing Then m_ConsentToRateEliminatedCoverage = String.Empty
            If m_ConsentToRateInvolvedCoverage Is Nothing Then m_ConsentToRateInvolvedCoverage = String.Empty

            If m_ConsentToRateForEliminatedCoverageA Is Nothing Then m_ConsentToRateForEliminatedCoverageA = String.Empty
            If m_ConsentToRateForEliminatedCoverageB Is Nothing Then m_ConsentToRateForEliminatedCoverageB = String.Empty
            If m_ConsentToRateForEliminatedCoverageC Is Nothing Then m_ConsentToRateForEliminatedCoverageC = String.Empty
            If m_ConsentToRateForEliminatedCoveragePersonalInjury Is Nothing Then m_ConsentToRateForEliminatedCoveragePersonalInjury = String.Empty
            If m_ConsentToRateForInvolvedCoverageA Is Nothing Then m_ConsentToRateForInvolvedCoverageA = String.Empty
            If m_ConsentToRateForInvolvedCoverageB Is Nothing Then m_ConsentToRateForInvolvedCoverageB = String.Empty
            If m_ConsentToRateForInvolvedCoverageC Is Nothing Then m_ConsentToRateForInvolvedCoverageC = String.Empty
            If m_ConsentToRateForInvolvedCoveragePersonalInjury Is Nothing Then m_ConsentToRateForInvolvedCoveragePersonalInjury = String.Empty
            If m_IndividualRiskFilingPersonalInjuryExplanation Is Nothing Then m_IndividualRiskFilingPersonalInjuryExplanation = String.Empty
            If m_IndividualRiskFilingAExplanantion Is Nothing Then m_IndividualRiskFilingAExplanantion = String.Empty

            ' Each explanation field gets its own test; setting one field has no effect on the
            ' matching A, B, C or wind/hail field.
            If m_MineSubsidenceClassCode Is Nothing Then m_MineSubsidenceClassCode = String.Empty
            If m_IndividualRiskFilingBExplanation Is Nothing Then m_IndividualRiskFilingBExplanation = String.Empty
            If m_IndividualRiskFilingCExplanation Is Nothing Then m_IndividualRiskFilingCExplanation = String.Empty
            If m_IndividualRiskFilingWindHailAExplanation Is Nothing Then m_IndividualRiskFilingWindHailAExplanation = String.Empty
            If m_IndividualRiskFilingWindHailBExplanation Is Nothing Then m_IndividualRiskFilingWindHailBExplanation = String.Empty
            If m_IndividualRiskFilingWindHailCExplanation Is Nothing Then m_IndividualRiskFilingWindHailCExplanation = String.Empty
            If m_ConsentToRatePersonalInjuryExplanation Is Nothing Then m_ConsentToRatePersonalInjuryExplanation = String.Empty
            If m_ConsentToRateAExplanation Is Nothing Then m_ConsentToRateAExplanation = String.Empty
            If m_ConsentToRateBExplanation Is Nothing Then m_ConsentToRateBExplanation = String.Empty
            If m_ConsentToRateCExplanation Is Nothing Then m_ConsentToRateCExplanation = String.Empty
            If m_ConsentToRateExplanation Is Nothing Then m_ConsentToRateExplanation = String.Empty

            If m_SchoolSystem Is Nothing Then m_SchoolSystem = String.Empty
            If m_StructureUsageDescription Is Nothing Then m_StructureUsageDescription = String.Empty
            ' The year is kept as text and can now be "", so a conversion to a number must check
            ' for the empty case first.
            If m_MobileHomeYear Is Nothing Then m_MobileHomeYear = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_FloorNumber Is Nothing Then m_FloorNumber = String.Empty
            If m_ConstructionDescription Is Nothing Then m_ConstructionDescription = String.Empty
            If m_UpdateDescription Is Nothing Then m_UpdateDescription = String.Empty
            If m_IndividualRiskFilingExplanantion Is Nothing Then m_IndividualRiskFilingExplanantion = String.Empty
            If m_MobileHomeParkName Is Nothing Then m_MobileHomeParkName = String.Empty
            ' The apartment count is also stored as text. After this step a missing count reads as
            ' "" and never as zero.
            If m_NumberOfApts Is Nothing Then m_NumberOfApts = String.Empty
            If m_PrimaryPolicyNumber Is Nothing Then m_PrimaryPolicyNumber = String.Empty
            If m_DaycareDescription Is Nothing Then m_DaycareDescription = String.Empty
            If m_DaycareOtherStructureDescription Is Nothing Then m_DaycareOtherStructureDescription = String.Empty

            ' The flood zone is normalized like the others, so a comparison against a zone code
            ' fails cleanly instead of throwing.
            If m_FloodZone Is Nothing Then m_FloodZone = String.Empty

            ' As with the link number above, the identifier becomes "" when absent, so links are
            ' best tested by length rather than by Is Nothing.
            If m_NameLinkIdentifier Is Nothing Then m_NameLinkIdentifier = String.Empty
            If m_ContinuationSequence Is Nothing Then m_ContinuationSequence = String.Empty
            If m_SinkholeDistance Is Nothing Then m_SinkholeDistance = String.Empty
            If m_DescriptionOfPlates Is Nothing Then m_DescriptionOfPlates = String.Empty

#Region " Make InsDateString Set to Empty if it is passed a Nothing value in the Past "

            ' Date fields are not reassigned. Each wrapper is asked whether it holds Nothing and
            ' is reset in place through its own method, so the field keeps the same wrapper
            ' object.
            If m_PurchaseDate.IsNothing Then m_PurchaseDate.SetToEmpty()
            If m_RctLastDate.IsNothing Then m_RctLastDate.SetToEmpty()
            If m_VacancyFromDate.IsNothing Then m_VacancyFromDate.SetToEmpty()
            If m_VacancyToDate.IsNothing Then m_VacancyToDate.SetToEmpty()
            If m_MobileHomeEffectiveDate.IsNothing Then m_MobileHomeEffectiveDate.SetToEmpty()

            ' The effective date goes through the same reset, so readers of the wrapper see its
            ' empty state rather than a Nothing value.
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()

            ' These two dates are checked last, but the order carries no meaning: each test reads
            ' and changes only its own field.
            If m_LastCostEstimatorDate.IsNothing Then m_LastCostEstimatorDate.SetToEmpty()
            If m_LastInspectionDate.IsNothing Then m_LastInspectionDate.SetToEmpty()

#End Region ' Make InsDateString Set to Empty if it is passed a Nothing value in the Past

        End Sub

#End Region ' OLD System Deserialization Code 

    End Class
End Namespace
