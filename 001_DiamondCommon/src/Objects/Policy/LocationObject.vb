Imports System.Xml.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization

Namespace Objects.Policy

    Partial Public Class Location
        Inherits InsPolicyEntity
        Implements _
          IPDetObjWithModifiers, _
          IPDetObjWithDisplayableQualities, _
          IPDetObjWithPackageUnitNum, _
          IPDetObjWithCoverages, _
          IPDetObjWithTerritory2Num, _
          IPDetObjWithProtectionClass, _
          IPDetObjWithFireInfo, _
          IObjWithLinkNumber, _
          IPDetObjWithAddedDeletedImageNum, _
          ICoverageDefaultPlanRiskWithCoverages
#Region "OnSerializing and OnDeserialized methods"
        ''' <summary>
        ''' Runs just before the DataContract serializer writes this location's members, so every
        ''' field cleared here goes into the stream as null rather than as a blank value. The
        ''' serializer only calls methods marked this way if they take a single StreamingContext
        ''' parameter and return nothing, so the signature must stay as it is.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' IsNullOrWhiteSpace counts text made only of spaces as blank, not just "". For
            ' example, m_Remarks = "   " is sent as null and, after OnSerializedMethod, holds ""
            ' on this object. Whitespace-only text is therefore not kept, either in the output or
            ' on the live record.
            If String.IsNullOrWhiteSpace(m_FarmTypeOtherDescription) Then m_FarmTypeOtherDescription = Nothing
            ' Each line reads and clears only its own field, so the lines do not depend on one
            ' another and their order is free. A text field added to this list needs a matching Is
            ' Nothing line in OnSerializedMethod, or it stays Nothing on this object after a save.
            If String.IsNullOrWhiteSpace(m_FireDistrictName) Then m_FireDistrictName = Nothing
            If String.IsNullOrWhiteSpace(m_FireProtectionArea) Then m_FireProtectionArea = Nothing
            ' The XML text is not parsed here, only tested as a string. A value made only of tabs
            ' or line breaks counts as whitespace and is cleared, while any text with one visible
            ' character, well-formed or not, goes out unchanged.
            If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXML) Then m_ExtendedPropertiesXML = Nothing
            If String.IsNullOrWhiteSpace(m_HouseKeepingCondition) Then m_HouseKeepingCondition = Nothing
            If String.IsNullOrWhiteSpace(m_LegalDescription) Then m_LegalDescription = Nothing
            ' These hooks run only under serializers that honour the System.Runtime.Serialization
            ' callback attributes. XmlSerializer does not call them, so XML it writes from this
            ' object keeps blank strings as they are.
            If String.IsNullOrWhiteSpace(m_MobileHomeMake) Then m_MobileHomeMake = Nothing
            If String.IsNullOrWhiteSpace(m_MobileHomeModel) Then m_MobileHomeModel = Nothing
            If String.IsNullOrWhiteSpace(m_MobileHomeVIN) Then m_MobileHomeVIN = Nothing
            If String.IsNullOrWhiteSpace(m_OilTankLocation) Then m_OilTankLocation = Nothing
            If String.IsNullOrWhiteSpace(m_PrimaryHeatingTypeOtherDescription) Then m_PrimaryHeatingTypeOtherDescription = Nothing
            ' m_RctValue is held as text, so the test is textual, and no number is checked or
            ' converted. For example, "0" has no whitespace and is written as "0", while "  " is
            ' written as null.
            If String.IsNullOrWhiteSpace(m_RctValue) Then m_RctValue = Nothing
            If String.IsNullOrWhiteSpace(m_RoofTypeDescription) Then m_RoofTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_SecondaryHeatingTypeOtherDescription) Then m_SecondaryHeatingTypeOtherDescription = Nothing
            If String.IsNullOrWhiteSpace(m_ShoreDistance) Then m_ShoreDistance = Nothing
            If String.IsNullOrWhiteSpace(m_SinkHoleIndex) Then m_SinkHoleIndex = Nothing
            If String.IsNullOrWhiteSpace(m_SubTerritoryNumber) Then m_SubTerritoryNumber = Nothing
            If String.IsNullOrWhiteSpace(m_TypeOfExposure) Then m_TypeOfExposure = Nothing
            ' Nothing is trimmed. A value such as " 12 " contains visible characters, so it is
            ' written with its surrounding spaces intact. Only a string that is wholly whitespace
            ' or empty is cleared.
            If String.IsNullOrWhiteSpace(m_LinkNumber) Then m_LinkNumber = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskDescription) Then m_IndividualRiskDescription = Nothing
            If String.IsNullOrWhiteSpace(m_DesignatedPremisesDescription) Then m_DesignatedPremisesDescription = Nothing
            ' Width and Length are cleared independently. If m_Width is "" and m_Length is "40",
            ' the output holds null for width and "40" for length, so a reader of the output can
            ' get one measure without the other.
            If String.IsNullOrWhiteSpace(m_Width) Then m_Width = Nothing
            If String.IsNullOrWhiteSpace(m_Length) Then m_Length = Nothing
            If String.IsNullOrWhiteSpace(m_SerialNumber) Then m_SerialNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Model) Then m_Model = Nothing
            If String.IsNullOrWhiteSpace(m_Make) Then m_Make = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionBusiness) Then m_DescriptionBusiness = Nothing
            If String.IsNullOrWhiteSpace(m_DescriptionOccupancy) Then m_DescriptionOccupancy = Nothing
            If String.IsNullOrWhiteSpace(m_HurricaneComponentFactor) Then m_HurricaneComponentFactor = Nothing
            If String.IsNullOrWhiteSpace(m_LossSettlementCovD) Then m_LossSettlementCovD = Nothing
            If String.IsNullOrWhiteSpace(m_LossSettlementCovC) Then m_LossSettlementCovC = Nothing
            If String.IsNullOrWhiteSpace(m_LossSettlementCovB) Then m_LossSettlementCovB = Nothing
            If String.IsNullOrWhiteSpace(m_LossSettlementCovA) Then m_LossSettlementCovA = Nothing
            If String.IsNullOrWhiteSpace(m_SecondaryHeating) Then m_SecondaryHeating = Nothing
            If String.IsNullOrWhiteSpace(m_PrimaryHeating) Then m_PrimaryHeating = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateEliminatedCoverage) Then m_ConsentToRateEliminatedCoverage = Nothing
            ' Related fields such as the consent-to-rate group get separate tests, not one group
            ' check, so blanking one member of the group does not clear its neighbours.
            If String.IsNullOrWhiteSpace(m_ConsentToRateInvolvedCoverage) Then m_ConsentToRateInvolvedCoverage = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForEliminatedCoverageA) Then m_ConsentToRateForEliminatedCoverageA = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForEliminatedCoverageB) Then m_ConsentToRateForEliminatedCoverageB = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForEliminatedCoverageC) Then m_ConsentToRateForEliminatedCoverageC = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForEliminatedCoveragePersonalInjury) Then m_ConsentToRateForEliminatedCoveragePersonalInjury = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForInvolvedCoverageA) Then m_ConsentToRateForInvolvedCoverageA = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForInvolvedCoverageB) Then m_ConsentToRateForInvolvedCoverageB = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForInvolvedCoverageC) Then m_ConsentToRateForInvolvedCoverageC = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateForInvolvedCoveragePersonalInjury) Then m_ConsentToRateForInvolvedCoveragePersonalInjury = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingPersonalInjuryExplanation) Then m_IndividualRiskFilingPersonalInjuryExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingAExplanantion) Then m_IndividualRiskFilingAExplanantion = Nothing
            ' An empty string also counts: IsNullOrWhiteSpace("") is True, so a field holding ""
            ' is set to Nothing here and, after a successful write, holds "" again. For such a
            ' field the object ends unchanged, and only the output differs.
            If String.IsNullOrWhiteSpace(m_MineSubsidenceClassCode) Then m_MineSubsidenceClassCode = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingBExplanation) Then m_IndividualRiskFilingBExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingCExplanation) Then m_IndividualRiskFilingCExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingWindHailAExplanation) Then m_IndividualRiskFilingWindHailAExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingWindHailBExplanation) Then m_IndividualRiskFilingWindHailBExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingWindHailCExplanation) Then m_IndividualRiskFilingWindHailCExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRatePersonalInjuryExplanation) Then m_ConsentToRatePersonalInjuryExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateAExplanation) Then m_ConsentToRateAExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateBExplanation) Then m_ConsentToRateBExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateCExplanation) Then m_ConsentToRateCExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateExplanation) Then m_ConsentToRateExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_SchoolSystem) Then m_SchoolSystem = Nothing
            If String.IsNullOrWhiteSpace(m_StructureUsageDescription) Then m_StructureUsageDescription = Nothing
            ' m_MobileHomeYear is text like the others, so any non-blank content, numeric or not,
            ' is written as it stands. Nothing here checks what the text looks like.
            If String.IsNullOrWhiteSpace(m_MobileHomeYear) Then m_MobileHomeYear = Nothing
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            If String.IsNullOrWhiteSpace(m_FloorNumber) Then m_FloorNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ConstructionDescription) Then m_ConstructionDescription = Nothing
            If String.IsNullOrWhiteSpace(m_UpdateDescription) Then m_UpdateDescription = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingExplanantion) Then m_IndividualRiskFilingExplanantion = Nothing
            If String.IsNullOrWhiteSpace(m_MobileHomeParkName) Then m_MobileHomeParkName = Nothing
            ' As with the other counts held as text, "0" is kept and written, so the output can
            ' tell a zero from a missing value: "0" goes out as "0" and "" goes out as null.
            If String.IsNullOrWhiteSpace(m_NumberOfApts) Then m_NumberOfApts = Nothing
            If String.IsNullOrWhiteSpace(m_PrimaryPolicyNumber) Then m_PrimaryPolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_DaycareDescription) Then m_DaycareDescription = Nothing
            If String.IsNullOrWhiteSpace(m_DaycareOtherStructureDescription) Then m_DaycareOtherStructureDescription = Nothing
            If String.IsNullOrWhiteSpace(m_FloodZone) Then m_FloodZone = Nothing
            If String.IsNullOrWhiteSpace(m_NameLinkIdentifier) Then m_NameLinkIdentifier = Nothing
            If String.IsNullOrWhiteSpace(m_ContinuationSequence) Then m_ContinuationSequence = Nothing
            If String.IsNullOrWhiteSpace(m_SinkholeDistance) Then m_SinkholeDistance = Nothing
            ' After this line, every listed text field that was blank holds Nothing. Until
            ' OnSerializedMethod runs, any code that reads this instance sees Nothing in those
            ' fields rather than "", so such reads cannot assume a non-null string.
            If String.IsNullOrWhiteSpace(m_DescriptionOfPlates) Then m_DescriptionOfPlates = Nothing
            ' Date fields are checked with their own IsEmpty and SetToNothing members rather than
            ' with string tests. A date that reports empty is switched to its nothing state so it
            ' goes out unset. Any date added here also needs its SetToEmpty line in
            ' OnSerializedMethod.
            If m_PurchaseDate.IsEmpty() Then m_PurchaseDate.SetToNothing()
            ' Only the empty state is changed. A date that holds a real value, or is already in
            ' the nothing state, is left as it is and written that way.
            If m_RctLastDate.IsEmpty() Then m_RctLastDate.SetToNothing()
            ' The two vacancy dates are tested separately, so a range with only its start filled
            ' in goes out with the start set and the end unset.
            If m_VacancyFromDate.IsEmpty() Then m_VacancyFromDate.SetToNothing()
            If m_VacancyToDate.IsEmpty() Then m_VacancyToDate.SetToNothing()
            If m_MobileHomeEffectiveDate.IsEmpty() Then m_MobileHomeEffectiveDate.SetToNothing()
            If m_EffectiveDate.IsEmpty() Then m_EffectiveDate.SetToNothing()
            If m_LastCostEstimatorDate.IsEmpty() Then m_LastCostEstimatorDate.SetToNothing()
            ' Members not named in this method are written exactly as they stand. Only the text
            ' and date fields listed here have blank values turned into unset ones.
            If m_LastInspectionDate.IsEmpty() Then m_LastInspectionDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the serializer has finished writing this object. It turns the nulls set in
        ''' OnSerializingMethod back into empty values, so callers that still hold this instance see
        ''' "" and empty dates again. If serialization throws partway through, this method is not
        ''' called, and the fields cleared above stay Nothing on this object.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' The test is Is Nothing, not whether the field was cleared a moment ago. A field that
            ' was already Nothing before serialization also leaves here as String.Empty. After a
            ' successful serialization, none of these fields is Nothing.
            If m_FarmTypeOtherDescription Is Nothing Then m_FarmTypeOtherDescription = String.Empty
            ' This runs after the stream is complete, so the String.Empty set here never reaches
            ' the output. A field written as null stays null in the stream while the object holds
            ' "".
            If m_FireDistrictName Is Nothing Then m_FireDistrictName = String.Empty
            If m_FireProtectionArea Is Nothing Then m_FireProtectionArea = String.Empty
            ' Code that reads m_ExtendedPropertiesXML after a successful save gets "" for blank
            ' content rather than Nothing, so a String.IsNullOrEmpty check before parsing covers
            ' both the fresh and the restored state.
            If m_ExtendedPropertiesXML Is Nothing Then m_ExtendedPropertiesXML = String.Empty
            If m_HouseKeepingCondition Is Nothing Then m_HouseKeepingCondition = String.Empty
            If m_LegalDescription Is Nothing Then m_LegalDescription = String.Empty
            If m_MobileHomeMake Is Nothing Then m_MobileHomeMake = String.Empty
            If m_MobileHomeModel Is Nothing Then m_MobileHomeModel = String.Empty
            If m_MobileHomeVIN Is Nothing Then m_MobileHomeVIN = String.Empty
            If m_OilTankLocation Is Nothing Then m_OilTankLocation = String.Empty
            If m_PrimaryHeatingTypeOtherDescription Is Nothing Then m_PrimaryHeatingTypeOtherDescription = String.Empty
            ' Only a Nothing field changes. An m_RctValue holding "0" or " 5 " was never cleared,
            ' so it is untouched here and keeps its exact text.
            If m_RctValue Is Nothing Then m_RctValue = String.Empty
            If m_RoofTypeDescription Is Nothing Then m_RoofTypeDescription = String.Empty
            If m_SecondaryHeatingTypeOtherDescription Is Nothing Then m_SecondaryHeatingTypeOtherDescription = String.Empty
            If m_ShoreDistance Is Nothing Then m_ShoreDistance = String.Empty
            If m_SinkHoleIndex Is Nothing Then m_SinkHoleIndex = String.Empty
            If m_SubTerritoryNumber Is Nothing Then m_SubTerritoryNumber = String.Empty
            If m_TypeOfExposure Is Nothing Then m_TypeOfExposure = String.Empty
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
            If m_IndividualRiskDescription Is Nothing Then m_IndividualRiskDescription = String.Empty
            If m_DesignatedPremisesDescription Is Nothing Then m_DesignatedPremisesDescription = String.Empty
            ' m_Width and m_Length are restored separately. With the earlier example, width comes
            ' back as "" and length keeps "40".
            If m_Width Is Nothing Then m_Width = String.Empty
            If m_Length Is Nothing Then m_Length = String.Empty
            If m_SerialNumber Is Nothing Then m_SerialNumber = String.Empty
            If m_Model Is Nothing Then m_Model = String.Empty
            If m_Make Is Nothing Then m_Make = String.Empty
            If m_DescriptionBusiness Is Nothing Then m_DescriptionBusiness = String.Empty
            If m_DescriptionOccupancy Is Nothing Then m_DescriptionOccupancy = String.Empty
            If m_HurricaneComponentFactor Is Nothing Then m_HurricaneComponentFactor = String.Empty
            If m_LossSettlementCovD Is Nothing Then m_LossSettlementCovD = String.Empty
            If m_LossSettlementCovC Is Nothing Then m_LossSettlementCovC = String.Empty
            If m_LossSettlementCovB Is Nothing Then m_LossSettlementCovB = String.Empty
            If m_LossSettlementCovA Is Nothing Then m_LossSettlementCovA = String.Empty
            If m_SecondaryHeating Is Nothing Then m_SecondaryHeating = String.Empty
            If m_PrimaryHeating Is Nothing Then m_PrimaryHeating = String.Empty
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
            ' Whitespace-only text, "" and Nothing all reach the same value here, String.Empty.
            ' After a save, code on this object can therefore test any field in this list for
            ' blank text with a plain comparison to "".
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
            If m_MobileHomeYear Is Nothing Then m_MobileHomeYear = String.Empty
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_FloorNumber Is Nothing Then m_FloorNumber = String.Empty
            If m_ConstructionDescription Is Nothing Then m_ConstructionDescription = String.Empty
            If m_UpdateDescription Is Nothing Then m_UpdateDescription = String.Empty
            If m_IndividualRiskFilingExplanantion Is Nothing Then m_IndividualRiskFilingExplanantion = String.Empty
            If m_MobileHomeParkName Is Nothing Then m_MobileHomeParkName = String.Empty
            If m_NumberOfApts Is Nothing Then m_NumberOfApts = String.Empty
            ' A blank identifier comes back as "", not as a default or generated value. Nothing in
            ' either method fills in content; the methods only switch between null and empty.
            If m_PrimaryPolicyNumber Is Nothing Then m_PrimaryPolicyNumber = String.Empty
            If m_DaycareDescription Is Nothing Then m_DaycareDescription = String.Empty
            If m_DaycareOtherStructureDescription Is Nothing Then m_DaycareOtherStructureDescription = String.Empty
            If m_FloodZone Is Nothing Then m_FloodZone = String.Empty
            If m_NameLinkIdentifier Is Nothing Then m_NameLinkIdentifier = String.Empty
            If m_ContinuationSequence Is Nothing Then m_ContinuationSequence = String.Empty
            If m_SinkholeDistance Is Nothing Then m_SinkholeDistance = String.Empty
            ' Restored values are "" and empty dates, so serializing the same object again clears
            ' them the same way. Repeated writes of an unchanged object therefore produce the same
            ' nulls each time.
            If m_DescriptionOfPlates Is Nothing Then m_DescriptionOfPlates = String.Empty
            ' Mirrors the date block in OnSerializingMethod. Any date in the nothing state,
            ' whether it was set there just before serializing or was already in that state, is
            ' set back to empty. An empty date therefore round-trips on this object, while in the
            ' output it appears unset.
            If m_PurchaseDate.IsNothing() Then m_PurchaseDate.SetToEmpty()
            ' This relies on IsNothing reporting True for a date on which SetToNothing was just
            ' called. If it did not, the date would stay in the nothing state on this object after
            ' the write.
            If m_RctLastDate.IsNothing() Then m_RctLastDate.SetToEmpty()
            If m_VacancyFromDate.IsNothing() Then m_VacancyFromDate.SetToEmpty()
            ' The vacancy dates are restored one by one, matching how they were cleared, so a
            ' range with only one end set keeps that end and gets the other back as empty.
            If m_VacancyToDate.IsNothing() Then m_VacancyToDate.SetToEmpty()
            If m_MobileHomeEffectiveDate.IsNothing() Then m_MobileHomeEffectiveDate.SetToEmpty()
            If m_EffectiveDate.IsNothing() Then m_EffectiveDate.SetToEmpty()
            If m_LastCostEstimatorDate.IsNothing() Then m_LastCostEstimatorDate.SetToEmpty()
            ' After this line, each listed date that was in the nothing state has had SetToEmpty
            ' called. Dates holding real values were never touched by either method.
            If m_LastInspectionDate.IsNothing() Then m_LastInspectionDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
