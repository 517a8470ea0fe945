Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData


Namespace Global.Diamond.Common.StaticDataManager

    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType("GetKnownTypes")>
    Partial Public Class VersionData
        Inherits DataObjectBase

#Region " Field Declarations & Properties "

        ''' <summary>
        ''' Holds the reference lists for one version. The class-level KnownType attribute names a
        ''' shared method, GetKnownTypes, which the serializer calls when it builds this contract.
        ''' Any item that is a subtype of a declared list type must be returned from that method, or
        ''' serializing it fails. This field has no DataMember attribute, so the data contract
        ''' serializer never writes it to the cache or sends it to another tier. After
        ''' deserialization it is Nothing, because that serializer creates the object without
        ''' running constructors or field initializers. Code on the receiving side that needs it has
        ''' to set it again.
        ''' </summary>
        Private m_SystemData As SystemData

        ''' <summary>
        ''' This field is not serialized either, so it is Nothing on any deserialized copy.
        ''' VersionId below is the part of the version that travels with the lists.
        ''' </summary>
        Private m_Version As Objects.SystemData.Version

        ''' <summary>
        ''' The class has a DataContract attribute, so only members marked DataMember are
        ''' serialized. Private and Protected fields qualify, so there is no need for public
        ''' properties. Name fixes the element name on the wire independently of the field name. A
        ''' field may be renamed freely. Changing a Name, or the contract Namespace on the class,
        ''' stops existing cached payloads and peers from mapping onto the field. No Order is given,
        ''' so members are written in ordinal order of Name, not in declaration order. Moving a
        ''' declaration therefore changes nothing on the wire.
        ''' </summary>
        <DataMember(Name:="VersionId")>
        Private m_VersionId As Integer
        ''' <summary>
        ''' Each list is created empty with New, so a new instance has zero entries in every list
        ''' until it is filled, and the loaders can add to it. IsRequired defaults to false. A payload that lacks an element leaves
        ''' that list Nothing instead of failing, so readers must handle Nothing as well as an empty
        ''' list. EmitDefaultValue defaults to true, so a list left as Nothing is still written out
        ''' as a nil element. A peer that does not know an element skips it, so adding a member does
        ''' not break an older reader.
        ''' </summary>
        <DataMember(Name:="AccidentFrees")>
        Private m_AccidentFrees As New InsCollection(Of AccidentFree)
        ''' <summary>
        ''' Under the ordinal ordering of Name, "AccidentSurchargeTypes" comes after
        ''' "AccidentFrees", since F (0x46) is below S (0x53), and before
        ''' "AccidentsViolationsCategories", since the upper-case S here is below the lower-case s
        ''' there. The declaration order happens to match, but only the names decide where each
        ''' element is written.
        ''' </summary>
        <DataMember(Name:="AccidentSurchargeTypes")>
        Private m_AccidentSurchargeTypes As New InsCollection(Of AccidentSurchargeType)
        ''' <summary>
        ''' In an ordinal comparison every upper-case letter sorts before every lower-case one, so
        ''' each name that continues "Accident" with a capital comes ahead of the two "Accidents"
        ''' names. A new member named, for example, "AccidentTypes" would be written before this one
        ''' whatever line it was declared on.
        ''' </summary>
        <DataMember(Name:="AccidentsViolationsCategories")>
        Private m_AccidentsViolationsCategories As New InsCollection(Of AccidentsViolationsCategory)
        ''' <summary>
        ''' "AccidentsViolationsCategories" and "AccidentsViolationsTypes" match through
        ''' "AccidentsViolations"; C (0x43) against T (0x54) then puts the categories list first on
        ''' the wire.
        ''' </summary>
        <DataMember(Name:="AccidentsViolationsTypes")>
        Private m_AccidentsViolationsTypes As New InsCollection(Of AccidentsViolationsType)
        ''' <summary>
        ''' "Accr" sorts after "Acci" because r follows i, so this element is written after all four
        ''' accident lists and before "AdditionalInsuredTypes".
        ''' </summary>
        <DataMember(Name:="AccreditedBuilderTypes")>
        Private m_AccreditedBuilderTypes As New InsCollection(Of AccreditedBuilderType)
        ''' <summary>
        ''' "AdditionalInsuredTypes" and "AdditionalInterestTypes" agree through "AdditionalIn"; s
        ''' (0x73) is below t (0x74), so the insured list is written first. Both sort after
        ''' "AccreditedBuilderTypes", because d follows c in the third letter.
        ''' </summary>
        <DataMember(Name:="AdditionalInsuredTypes")>
        Private m_AdditionalInsuredTypes As New InsCollection(Of AdditionalInsuredType)
        <DataMember(Name:="AdditionalInterestTypes")>
        Private m_AdditionalInterestTypes As New InsCollection(Of AdditionalInterestType)
        <DataMember(Name:="AdverseUnderwritingCodes")>
        Private m_AdverseUnderwritingCodes As New InsCollection(Of AdverseUnderwritingCode)
        ''' <summary>
        ''' "Ag" follows "Ad", so this list comes after "AdverseUnderwritingCodes"; it and the lists
        ''' below through "AlarmGradeTypes" keep their file order on the wire, because g, i and l
        ''' ascend in the second letter.
        ''' </summary>
        <DataMember(Name:="AggregateLiabilityIncrementTypes")>
        Private m_AggregateLiabilityIncrementTypes As New InsCollection(Of AggregateLiabilityIncrementType)
        <DataMember(Name:="AircraftUseTypes")>
        Private m_AircraftUseTypes As New InsCollection(Of AircraftUseType)
        ''' <summary>
        ''' "Airc" sorts before "Airp", and within the airport pair B precedes C, so
        ''' "AircraftUseTypes", "AirportBusinessTypes", "AirportCategoryTypes" is also their wire
        ''' order.
        ''' </summary>
        <DataMember(Name:="AirportBusinessTypes")>
        Private m_AirportBusinessTypes As New InsCollection(Of AirportBusinessType)
        <DataMember(Name:="AirportCategoryTypes")>
        Private m_AirportCategoryTypes As New InsCollection(Of AirportCategoryType)
        <DataMember(Name:="AlarmGradeTypes")>
        Private m_AlarmGradeTypes As New InsCollection(Of AlarmGradeType)
        <DataMember(Name:="AnnualIncomeTypes")>
        Private m_AnnualIncomeTypes As New InsCollection(Of AnnualIncomeType)
        <DataMember(Name:="AnnualReceiptsTypes")>
        Private m_AnnualReceiptsTypes As New InsCollection(Of AnnualReceiptsType)
        <DataMember(Name:="AntiLockTypes")>
        Private m_AntiLockTypes As New InsCollection(Of AntiLockType)
        <DataMember(Name:="AntiTheftTypes")>
        Private m_AntiTheftTypes As New InsCollection(Of AntiTheftType)
        ''' <summary>
        ''' Although it is declared after the anti lists, "APlusClaimTypes" is the first element of
        ''' this class's list members: its second character P (0x50) is upper-case, and every other
        ''' A name except "ASLTypes" continues with a lower-case letter, which sorts higher. Between
        ''' those two, P is below S, so this list leads. Moving this declaration to the top of the
        ''' file would not change the output.
        ''' </summary>
        <DataMember(Name:="APlusClaimTypes")>
        Private m_APlusClaimTypes As New InsCollection(Of APlusClaimType)
        ''' <summary>
        ''' "AppExcessRatesReasons" and "ApprovedFenceTypes" share "App"; E (0x45) is below r
        ''' (0x72), so the excess-rates list comes first, and both sort after the "Ant" lists since
        ''' p follows n.
        ''' </summary>
        <DataMember(Name:="AppExcessRatesReasons")>
        Private m_AppExcessRatesReasons As New InsCollection(Of AppExcessRatesReason)
        <DataMember(Name:="ApprovedFenceTypes")>
        Private m_ApprovedFenceTypes As New InsCollection(Of ApprovedFenceType)
        ''' <summary>
        ''' "Ar" falls between "Ap" and "Au", so this element sits between the approved-fence list
        ''' and the audit lists on the wire, just as it does in the file.
        ''' </summary>
        <DataMember(Name:="ArchitecturalStyleTypes")>
        Private m_ArchitecturalStyleTypes As New InsCollection(Of ArchitecturalStyleType)
        ''' <summary>
        ''' Despite its place in the file, "ASLTypes" is written second among the lists, straight
        ''' after "APlusClaimTypes" and before "AccidentFrees": S (0x53) beats any lower-case second
        ''' letter but loses to P (0x50).
        ''' </summary>
        <DataMember(Name:="ASLTypes")>
        Private m_ASLTypes As New InsCollection(Of ASLType)
        ''' <summary>
        ''' "AuditFrequencyTypes" comes before "AuditTypes" because F precedes T after the shared
        ''' "Audit" prefix.
        ''' </summary>
        <DataMember(Name:="AuditFrequencyTypes")>
        Private m_AuditFrequencyTypes As New InsCollection(Of AuditFrequencyType)
        <DataMember(Name:="AuditTypes")>
        Private m_AuditTypes As New InsCollection(Of AuditType)
        ''' <summary>
        ''' Ordinal order puts "AutoCoverageTypes" and "AutoSymbolTypes" ahead of both "Automatic"
        ''' names, since C and S are upper-case and m is not. The file declares the symbol list
        ''' after the automatic lists, which has no effect on the wire.
        ''' </summary>
        <DataMember(Name:="AutoCoverageTypes")>
        Private m_AutoCoverageTypes As New InsCollection(Of AutoCoverageType)
        ''' <summary>
        ''' "AutomaticIncreasePercentTypes" is written before "AutomaticIncreases": the names agree
        ''' through "AutomaticIncrease", then P (0x50) against s (0x73) decides, the reverse of
        ''' their file order.
        ''' </summary>
        <DataMember(Name:="AutomaticIncreases")>
        Private m_AutomaticIncreases As New InsCollection(Of AutomaticIncrease)
        <DataMember(Name:="AutomaticIncreasePercentTypes")>
        Private m_AutomaticIncreasePercentTypes As New InsCollection(Of AutomaticIncreasePercentType)
        ''' <summary>
        ''' On the wire this list falls between "AutoCoverageTypes" and
        ''' "AutomaticIncreasePercentTypes", since "AutoS" precedes "Autom".
        ''' </summary>
        <DataMember(Name:="AutoSymbolTypes")>
        Private m_AutoSymbolTypes As New InsCollection(Of AutoSymbolType)
        ''' <summary>
        ''' Three "BasicGroupII" lists follow; R, S and T decide their order, which matches the
        ''' file. "BCEGCodes" and "BCEGTypes" are written before all of them, because C (0x43) is
        ''' below a (0x61) in the second letter.
        ''' </summary>
        <DataMember(Name:="BasicGroupIIRateTypes")>
        Private m_BasicGroupIIRateTypes As New InsCollection(Of BasicGroupIIRateType)
        <DataMember(Name:="BasicGroupIISymbolTypes")>
        Private m_BasicGroupIISymbolTypes As New InsCollection(Of BasicGroupIISymbolType)
        <DataMember(Name:="BasicGroupIITerritoryTypes")>
        Private m_BasicGroupIITerritoryTypes As New InsCollection(Of BasicGroupIITerritoryType)
        ''' <summary>
        ''' "BasisTypes" follows the three "BasicGroupII" names: they agree through "Basi", and s
        ''' (0x73) is above c (0x63).
        ''' </summary>
        <DataMember(Name:="BasisTypes")>
        Private m_BasisTypes As New InsCollection(Of BasisType)
        ''' <summary>
        ''' "BCEGCodes" is the first B element written, ahead of "BCEGTypes" (C before T) and of
        ''' every name with a lower-case second letter, such as "BasicGroupIIRateTypes".
        ''' </summary>
        <DataMember(Name:="BCEGCodes")>
        Private m_BCEGCodes As New InsCollection(Of BCEGCode)
        <DataMember(Name:="BCEGTypes")>
        Private m_BCEGTypes As New InsCollection(Of BCEGType)
        ''' <summary>
        ''' "BillMethods" precedes "BillTos" (M before T); both follow the "BCEG" and "Bas" names
        ''' and precede "BlanketRatingOptionTypes" because i is below l.
        ''' </summary>
        <DataMember(Name:="BillMethods")>
        Private m_BillMethods As New InsCollection(Of BillMethod)
        <DataMember(Name:="BillTos")>
        Private m_BillTos As New InsCollection(Of BillTo)
        ''' <summary>
        ''' "Bl" sorts after "Bi" and before "Bo", so this list is written between the bill lists
        ''' and "BodyStyles", matching the file.
        ''' </summary>
        <DataMember(Name:="BlanketRatingOptionTypes")>
        Private m_BlanketRatingOptionTypes As New InsCollection(Of BlanketRatingOptionType)
        ''' <summary>
        ''' Protected, unlike most of the lists, so derived classes can read or replace it directly.
        ''' Reducing it to Private would break any derived class that uses it. The same applies to
        ''' m_BodyTypes below.
        ''' </summary>
        <DataMember(Name:="BodyStyles")>
        Protected m_BodyStyles As New InsCollection(Of BodyStyle)
        ''' <summary>
        ''' "BodyStyles" and "BodyTypes" differ at S against T, so the styles list is written first;
        ''' both precede "BreedTypes" since o is below r.
        ''' </summary>
        <DataMember(Name:="BodyTypes")>
        Protected m_BodyTypes As New InsCollection(Of BodyType)
        ''' <summary>
        ''' "BreedTypes" comes after both body lists and before "BuildingHeightTypes", as r lies
        ''' between o and u.
        ''' </summary>
        <DataMember(Name:="BreedTypes")>
        Private m_BreedTypes As New InsCollection(Of BreedType)
        ''' <summary>
        ''' The "Bu" names sort by their third letter: "Bui" before "Bur" before "Bus", so the
        ''' building, bureau, burglary and business lists keep their file order on the wire.
        ''' </summary>
        <DataMember(Name:="BuildingHeightTypes")>
        Private m_BuildingHeightTypes As New InsCollection(Of BuildingHeightType)
        <DataMember(Name:="BureauTypes")>
        Private m_BureauTypes As New InsCollection(Of BureauType)
        ''' <summary>
        ''' "BureauTypes" precedes the burglary lists because e is below g in the fourth letter;
        ''' "BurglaryAlarmSystemTypes" then precedes "BurglaryRobberyProtectiveSafeguardTypes" since
        ''' A is below R.
        ''' </summary>
        <DataMember(Name:="BurglaryAlarmSystemTypes")>
        Private m_BurglaryAlarmSystemTypes As New InsCollection(Of BurglaryAlarmSystemType)
        <DataMember(Name:="BurglaryRobberyProtectiveSafeguardTypes")>
        Private m_BurglaryRobberyProtectiveSafeguardTypes As New InsCollection(Of BurglaryRobberyProtectiveSafeguardType)
        <DataMember(Name:="BusinessIncomeTypes")>
        Private m_BusinessIncomeTypes As New InsCollection(Of BusinessIncomeType)
        ''' <summary>
        ''' Within the business names, "BusinessPropertyLimits" comes before "BusinessPropertyTypes"
        ''' (L before T), and both come before "BusinessPursuitTypes" because r is below u after
        ''' "BusinessP".
        ''' </summary>
        <DataMember(Name:="BusinessPropertyLimits")>
        Private m_BusinessPropertyLimits As New InsCollection(Of BusinessPropertyLimit)
        <DataMember(Name:="BusinessPropertyTypes")>
        Private m_BusinessPropertyTypes As New InsCollection(Of BusinessPropertyType)
        <DataMember(Name:="BusinessPursuitTypes")>
        Private m_BusinessPursuitTypes As New InsCollection(Of BusinessPursuitType)
        ''' <summary>
        ''' "BusinessTypes" and "BusinessUseCodeTypes" differ at T against U, so the general list is
        ''' written first and the use-code list closes the B names.
        ''' </summary>
        <DataMember(Name:="BusinessTypes")>
        Private m_BusinessTypes As New InsCollection(Of BusinessType)
        <DataMember(Name:="BusinessUseCodeTypes")>
        Private m_BusinessUseCodeTypes As New InsCollection(Of BusinessUseCodeType)
        ''' <summary>
        ''' Although "CCTypes" is declared after this list, it is written before it: its second
        ''' character C (0x43) is below a (0x61). "CTRBreakoutTypes", declared much further down, is
        ''' likewise written ahead of every C name whose second letter is lower-case, directly after
        ''' "CCTypes".
        ''' </summary>
        <DataMember(Name:="CatastropheExposureTypes")>
        Private m_CatastropheExposureTypes As New InsCollection(Of CatastropheExposureType)
        <DataMember(Name:="CauseOfLossTypes")>
        Private m_CauseOfLossTypes As New InsCollection(Of CauseOfLossType)
        ''' <summary>
        ''' "CCTypes" is the first C element written and "CTRBreakoutTypes" the second, since C is
        ''' below T; both come before "CatastropheExposureTypes".
        ''' </summary>
        <DataMember(Name:="CCTypes")>
        Private m_CCTypes As New InsCollection(Of CCType)
        ''' <summary>
        ''' The C names with a lower-case second letter run in the order a, e, h, i, l, o, r, u, so
        ''' "CauseOfLossTypes", "CertificationTypes" and "ChecklistTypes" keep their file order.
        ''' </summary>
        <DataMember(Name:="CertificationTypes")>
        Private m_CertificationTypes As New InsCollection(Of CertificationType)
        <DataMember(Name:="ChecklistTypes")>
        Private m_ChecklistTypes As New InsCollection(Of ChecklistType)
        ''' <summary>
        ''' The wire name is the singular CityLimitsType although the field holds a list. It must
        ''' stay exactly as it is for existing payloads to keep mapping onto this field.
        ''' </summary>
        <DataMember(Name:="CityLimitsType")>
        Private m_CityLimitsType As New InsCollection(Of CityLimitsType)
        ''' <summary>
        ''' "CityLimitsType" sorts before this list because t is below v, and both precede every
        ''' "Claim" name since i is below l in the second letter.
        ''' </summary>
        <DataMember(Name:="CivilAuthorityIncreasedCoveragePeriodTypes")>
        Private m_CivilAuthorityIncreasedCoveragePeriodTypes As New InsCollection(Of CivilAuthorityIncreasedCoveragePeriodType)
        ''' <summary>
        ''' The three appraisal lists sort by the word after "ClaimAppraisal": Instructions,
        ''' Statuses, Types, which is also their file order.
        ''' </summary>
        <DataMember(Name:="ClaimAppraisalInstructions")>
        Private m_ClaimAppraisalInstructions As New InsCollection(Of ClaimAppraisalInstruction)
        <DataMember(Name:="ClaimAppraisalStatuses")>
        Private m_ClaimAppraisalStatuses As New InsCollection(Of ClaimAppraisalStatus)
        <DataMember(Name:="ClaimAppraisalTypes")>
        Private m_ClaimAppraisalTypes As New InsCollection(Of ClaimAppraisalType)
        ''' <summary>
        ''' "ClaimBodyTypes" is separate from "BodyTypes", with its own item type ClaimBodyType and
        ''' its own element, so a change to one list does not touch the other on the wire.
        ''' </summary>
        <DataMember(Name:="ClaimBodyTypes")>
        Private m_ClaimBodyTypes As New InsCollection(Of ClaimBodyType)
        <DataMember(Name:="ClaimCloseIssueTypes")>
        Private m_ClaimCloseIssueTypes As New InsCollection(Of ClaimCloseIssueType)
        ''' <summary>
        ''' "ClaimCloseIssueTypes" precedes "ClaimClueDisps" because o is below u after "ClaimCl",
        ''' and both precede "ClaimConditionCategories" because l is below o after "ClaimC".
        ''' </summary>
        <DataMember(Name:="ClaimClueDisps")>
        Private m_ClaimClueDisps As New InsCollection(Of ClaimClueDisp)
        ''' <summary>
        ''' The element name ClaimConditionCategories does not follow the item type
        ''' ClaimConditionCategoryType. Only Name matters on the wire, so look this list up by that
        ''' name. ClaimConditions below works the same way with ClaimConditionType.
        ''' </summary>
        <DataMember(Name:="ClaimConditionCategories")>
        Private m_ClaimConditionCategories As New InsCollection(Of ClaimConditionCategoryType)
        ''' <summary>
        ''' "ClaimConditionCategories" sorts before "ClaimConditions": after "ClaimCondition", C
        ''' (0x43) is below s (0x73).
        ''' </summary>
        <DataMember(Name:="ClaimConditions")>
        Private m_ClaimConditions As New InsCollection(Of ClaimConditionType)
        <DataMember(Name:="ClaimDenialReasons")>
        Private m_ClaimDenialReasons As New InsCollection(Of ClaimDenialReason)
        ''' <summary>
        ''' The D and F names after "Claim" follow in file order; "ClaimFaults" precedes
        ''' "ClaimForms" because a is below o.
        ''' </summary>
        <DataMember(Name:="ClaimFaults")>
        Private m_ClaimFaults As New InsCollection(Of ClaimFault)
        ''' <summary>
        ''' The item type ClaimForms is plural and identical to the element name, unlike the
        ''' singular item types around it. The Name attribute, not the type name, fixes the element,
        ''' so renaming the type would leave this element's name unchanged.
        ''' </summary>
        <DataMember(Name:="ClaimForms")>
        Private m_ClaimForms As New InsCollection(Of ClaimForms)
        ''' <summary>
        ''' "ClaimLitigationBudgetPhases" precedes "ClaimLitigationBudgetTasks" (P before T), and
        ''' both precede "ClaimLitigationSuitTypes" because B is below S.
        ''' </summary>
        <DataMember(Name:="ClaimLitigationBudgetPhases")>
        Private m_ClaimLitigationBudgetPhases As New InsCollection(Of ClaimLitigationBudgetPhase)
        <DataMember(Name:="ClaimLitigationBudgetTasks")>
        Private m_ClaimLitigationBudgetTasks As New InsCollection(Of ClaimLitigationBudgetTask)
        <DataMember(Name:="ClaimLitigationSuitTypes")>
        Private m_ClaimLitigationSuitTypes As New InsCollection(Of ClaimLitigationSuitType)
        <DataMember(Name:="ClaimLossDescriptionTypes")>
        Private m_ClaimLossDescriptionTypes As New InsCollection(Of ClaimLossDescriptionType)
        <DataMember(Name:="ClaimLossIndicatorTypes")>
        Private m_ClaimLossIndicatorTypes As New InsCollection(Of ClaimLossIndicatorType)
        <DataMember(Name:="ClaimLossTypes")>
        Private m_ClaimLossTypes As New InsCollection(Of ClaimLossType)
        ''' <summary>
        ''' "ClaimMotionSummaryJudgmentTypes" comes after every "ClaimLoss" name (L before M) and
        ''' before the "ClaimNegotiation" names (M before N).
        ''' </summary>
        <DataMember(Name:="ClaimMotionSummaryJudgmentTypes")>
        Private m_ClaimMotionSummaryJudgmentTypes As New InsCollection(Of ClaimMotionSummaryJudgmentType)
        ''' <summary>
        ''' The negotiation pair sorts by C against L, so the contact list is written before the
        ''' litigation list; "ClaimNotifyUwTypes" follows both because e is below o.
        ''' </summary>
        <DataMember(Name:="ClaimNegotiationContactTypes")>
        Private m_ClaimNegotiationContactTypes As New InsCollection(Of ClaimNegotiationContactType)
        <DataMember(Name:="ClaimNegotiationLitigationTypes")>
        Private m_ClaimNegotiationLitigationTypes As New InsCollection(Of ClaimNegotiationLitigationType)
        <DataMember(Name:="ClaimNotifyUwTypes")>
        Private m_ClaimNotifyUwTypes As New InsCollection(Of ClaimNotifyUwType)
        ''' <summary>
        ''' "ClaimPIPNegotiationTypes" falls between "ClaimNotifyUwTypes" and "ClaimReasonTypes"
        ''' because P lies between N and R.
        ''' </summary>
        <DataMember(Name:="ClaimPIPNegotiationTypes")>
        Private m_ClaimPIPNegotiationTypes As New InsCollection(Of ClaimPIPNegotiationType)
        <DataMember(Name:="ClaimReasonTypes")>
        Private m_ClaimReasonTypes As New InsCollection(Of ClaimReasonType)
        ''' <summary>
        ''' "ClaimReportedByMethods" is written before "ClaimReportedBys", the reverse of the file:
        ''' after "ClaimReportedBy", M (0x4D) is below s (0x73). "ClaimReasonTypes" precedes both
        ''' because a is below p after "ClaimRe".
        ''' </summary>
        <DataMember(Name:="ClaimReportedBys")>
        Private m_ClaimReportedBys As New InsCollection(Of ClaimReportedBy)
        <DataMember(Name:="ClaimReportedByMethods")>
        Private m_ClaimReportedByMethods As New InsCollection(Of ClaimReportedByMethod)
        ''' <summary>
        ''' "ClaimSalvageTypes", "ClaimSeverities" and "ClaimShellPolicyCoverageOptions" order by a,
        ''' e, h in the seventh letter, matching the file.
        ''' </summary>
        <DataMember(Name:="ClaimSalvageTypes")>
        Private m_ClaimSalvageTypes As New InsCollection(Of ClaimSalvageType)
        <DataMember(Name:="ClaimSeverities")>
        Private m_ClaimSeverities As New InsCollection(Of ClaimSeverity)
        <DataMember(Name:="ClaimShellPolicyCoverageOptions")>
        Private m_ClaimShellPolicyCoverageOptions As New InsCollection(Of ClaimShellPolicyCoverageOption)
        ''' <summary>
        ''' Among the T names after "Claim", "ClaimTrackingTypes" comes before the three
        ''' "ClaimTransaction" names because c is below n after "ClaimTra".
        ''' </summary>
        <DataMember(Name:="ClaimTrackingTypes")>
        Private m_ClaimTrackingTypes As New InsCollection(Of ClaimTrackingType)
        <DataMember(Name:="ClaimTransactionCategories")>
        Private m_ClaimTransactionCategories As New InsCollection(Of ClaimTransactionCategory)
        ''' <summary>
        ''' "ClaimTransactionCategories" sorts before "ClaimTransactionCategoryVersionTypes": after
        ''' "ClaimTransactionCategor", i is below y. "ClaimTransactionTrackingCodes" follows both
        ''' since C is below T.
        ''' </summary>
        <DataMember(Name:="ClaimTransactionCategoryVersionTypes")>
        Private m_ClaimTransactionCategoryVersionTypes As New InsCollection(Of ClaimTransactionCategoryVersionType)
        <DataMember(Name:="ClaimTransactionTrackingCodes")>
        Private m_ClaimTransactionTrackingCodes As New InsCollection(Of ClaimTransactionTrackingCode)
        <DataMember(Name:="ClaimWitnessIncidentRelationships")>
        Private m_ClaimWitnessIncidentRelationships As New InsCollection(Of ClaimWitnessIncidentRelationship)
        ''' <summary>
        ''' "ClaimantTypes" is the last of all "Claim" names on the wire, after
        ''' "ClaimWitnessIncidentRelationships": its sixth character a is lower-case, and every
        ''' other "Claim" name continues with a capital letter.
        ''' </summary>
        <DataMember(Name:="ClaimantTypes")>
        Private m_ClaimantTypes As New InsCollection(Of ClaimantType)
        ''' <summary>
        ''' "ClassTypes" is written before "ClassificationTypes", the reverse of the file: after
        ''' "Class", T (0x54) is below i (0x69). Both follow "ClaimantTypes" because i is below s in
        ''' the fourth letter.
        ''' </summary>
        <DataMember(Name:="ClassificationTypes")>
        Private m_ClassificationTypes As New InsCollection(Of ClassificationType)
        <DataMember(Name:="ClassTypes")>
        Private m_ClassTypes As New InsCollection(Of ClassType)
        ''' <summary>
        ''' The "Co" names start here and sort by their third letter and beyond: "Coi", "Col",
        ''' "Com", "Con", "Coo", "Cou", "Cov"; within that run the file order and the wire order
        ''' agree down to "CoverageBasisTypes".
        ''' </summary>
        <DataMember(Name:="CoinsuranceTypes")>
        Private m_CoinsuranceTypes As New InsCollection(Of CoinsuranceType)
        <DataMember(Name:="CollisionTypes")>
        Private m_CollisionTypes As New InsCollection(Of CollisionType)
        <DataMember(Name:="CombinationLockTypes")>
        Private m_CombinationLockTypes As New InsCollection(Of CombinationLockType)
        <DataMember(Name:="CommercialOccupancyTypes")>
        Private m_CommercialOccupancyTypes As New InsCollection(Of CommercialOccupancyType)
        ''' <summary>
        ''' "CommercialOccupancyTypes" precedes "CommercialTypes" because O is below T, and
        ''' "CommunicationSupplyTypes" follows both since e is below u after "Comm".
        ''' </summary>
        <DataMember(Name:="CommercialTypes")>
        Private m_CommercialTypes As New InsCollection(Of CommercialType)
        <DataMember(Name:="CommunicationSupplyTypes")>
        Private m_CommunicationSupplyTypes As New InsCollection(Of CommunicationSupplyType)
        <DataMember(Name:="CompanyTypes")>
        Private m_CompanyTypes As New InsCollection(Of CompanyType)
        <DataMember(Name:="CompletionTypes")>
        Private m_CompletionTypes As New InsCollection(Of CompletionType)
        <DataMember(Name:="ComputationMethodTypes")>
        Private m_ComputationMethodTypes As New InsCollection(Of ComputationMethodType)
        <DataMember(Name:="ConditionTypes")>
        Private m_ConditionTypes As New InsCollection(Of ConditionType)
        ''' <summary>
        ''' "CondoRentalFrequencyTypes" and "CondoRentalManagedTypes" sort by F against M;
        ''' "CondoRentedTypes" follows them because a is below e after "CondoRent".
        ''' </summary>
        <DataMember(Name:="CondoRentalFrequencyTypes")>
        Private m_CondoRentalFrequencyTypes As New InsCollection(Of CondoRentalFrequencyType)
        <DataMember(Name:="CondoRentalManagedTypes")>
        Private m_CondoRentalManagedTypes As New InsCollection(Of CondoRentalManagedType)
        <DataMember(Name:="CondoRentedTypes")>
        Private m_CondoRentedTypes As New InsCollection(Of CondoRentedType)
        <DataMember(Name:="ConsentToRateTypes")>
        Private m_ConsentToRateTypes As New InsCollection(Of ConsentToRateType)
        ''' <summary>
        ''' "ConsentToRateTypes" precedes the construction lists because e is below t after "Cons";
        ''' "ConstructionStyleTypes" then precedes "ConstructionTypes" since S is below T.
        ''' </summary>
        <DataMember(Name:="ConstructionStyleTypes")>
        Private m_ConstructionStyleTypes As New InsCollection(Of ConstructionStyleType)
        <DataMember(Name:="ConstructionTypes")>
        Private m_ConstructionTypes As New InsCollection(Of ConstructionType)
        <DataMember(Name:="ContactReasonTypes")>
        Private m_ContactReasonTypes As New InsCollection(Of ContactReasonType)
        <DataMember(Name:="ConveyanceTypes")>
        Private m_ConveyanceTypes As New InsCollection(Of ConveyanceType)
        <DataMember(Name:="CoordinationOfBenefitsTypes")>
        Private m_CoordinationOfBenefitsTypes As New InsCollection(Of CoordinationOfBenefitsType)
        <DataMember(Name:="CourseTypes")>
        Private m_CourseTypes As New InsCollection(Of CourseType)
        <DataMember(Name:="CoverageBasisTypes")>
        Private m_CoverageBasisTypes As New InsCollection(Of CoverageBasisType)
        ''' <summary>
        ''' The wire name is the singular CoverageCodeVersionUserType although the field holds a
        ''' list. It must stay as it is for existing payloads to keep mapping here.
        ''' </summary>
        <DataMember(Name:="CoverageCodeVersionUserType")>
        Private m_CoverageCodeVersionUserType As New InsCollection(Of CoverageCodeVersionUserType)
        <DataMember(Name:="CoverageCodes")>
        Private m_CoverageCodes As New InsCollection(Of CoverageCode)
        <DataMember(Name:="CoverageCodeCoverageTypeLinks")>
        Private m_CoverageCodeCoverageTypeLinks As New InsCollection(Of CoverageCodeCoverageTypeLink)
        <DataMember(Name:="CoverageCodeVersionIncludedLimits")>
        Private m_CoverageCodeVersionIncludedLimits As New InsCollection(Of CoverageCodeVersionIncludedLimit)
        ''' <summary>
        ''' "CoverageFormTypes", "CoverageLimits" and "CoverageTypes" sort by F, L, T, and all three
        ''' follow the code lists because C is below each of those letters.
        ''' </summary>
        <DataMember(Name:="CoverageFormTypes")>
        Private m_CoverageFormTypes As New InsCollection(Of CoverageFormType)
        <DataMember(Name:="CoverageLimits")>
        Private m_CoverageLimits As New InsCollection(Of CoverageLimit)
        <DataMember(Name:="CoverageTypes")>
        Private m_CoverageTypes As New InsCollection(Of CoverageType)
        ''' <summary>
        ''' "Cr" comes after "Co", so the credit lists follow every coverage list;
        ''' "CreditFactorTypes" precedes the two "CreditScore" names, which sort by L against R.
        ''' </summary>
        <DataMember(Name:="CreditFactorTypes")>
        Private m_CreditFactorTypes As New InsCollection(Of CreditFactorType)
        <DataMember(Name:="CreditScoreLookups")>
        Private m_CreditScoreLookups As New InsCollection(Of CreditScoreLookup)
        <DataMember(Name:="CreditScoreRequireds")>
        Private m_CreditScoreRequireds As New InsCollection(Of CreditScoreRequired)
        ''' <summary>
        ''' Declared between the credit and current-residence lists, "CTRBreakoutTypes" nevertheless
        ''' lands near the start of the C names on the wire, behind only "CCTypes"; reordering
        ''' declarations will never move it.
        ''' </summary>
        <DataMember(Name:="CTRBreakoutTypes")>
        Private m_CTRBreakoutTypes As New InsCollection(Of CTRBreakoutType)
        ''' <summary>
        ''' "Cu" is the highest two-letter prefix among the C names, so "CurrentResidenceTypes" is
        ''' the last C element written.
        ''' </summary>
        <DataMember(Name:="CurrentResidenceTypes")>
        Private m_CurrentResidenceTypes As New InsCollection(Of CurrentResidenceType)
        ''' <summary>
        ''' "Deductibles" is written after "DeductibleTypes", not before: following "Deductible",
        ''' the capitals C, P and T of the other three names sort below the lower-case s. The three
        ''' typed lists keep their file order among themselves.
        ''' </summary>
        <DataMember(Name:="Deductibles")>
        Private m_Deductibles As New InsCollection(Of Deductible)
        <DataMember(Name:="DeductibleCategoryTypes")>
        Private m_DeductibleCategoryTypes As New InsCollection(Of DeductibleCategoryType)
        <DataMember(Name:="DeductiblePerTypes")>
        Private m_DeductiblePerTypes As New InsCollection(Of DeductiblePerType)
        <DataMember(Name:="DeductibleTypes")>
        Private m_DeductibleTypes As New InsCollection(Of DeductibleType)
        ''' <summary>
        ''' The same rule puts "DependentCoverageConditions" and "DependentCoverageTargets" ahead of
        ''' "DependentCoverages" on the wire, since C and T are below s after "DependentCoverage".
        ''' </summary>
        <DataMember(Name:="DependentCoverages")>
        Private m_DependentCoverages As New InsCollection(Of DependentCoverage)
        <DataMember(Name:="DependentCoverageConditions")>
        Private m_DependentCoverageConditions As New InsCollection(Of DependentCoverageCondition)
        <DataMember(Name:="DependentCoverageTargets")>
        Private m_DependentCoverageTargets As New InsCollection(Of DependentCoverageTarget)
        ''' <summary>
        ''' "Des" follows "Dep" because p is below s, so the dependent-coverage lists precede this
        ''' one; "DiagramCodeTypes" and "DiscountSurchargeOverrideFactorTypes" follow it in that
        ''' order, a being below s.
        ''' </summary>
        <DataMember(Name:="DescriptionOfOperationsTypes")>
        Private m_DescriptionOfOperationsTypes As New InsCollection(Of DescriptionOfOperationsType)
        <DataMember(Name:="DiagramCodeTypes")>
        Private m_DiagramCodeTypes As New InsCollection(Of DiagramCodeType)
        <DataMember(Name:="DiscountSurchargeOverrideFactorTypes")>
        Private m_DiscountSurchargeOverrideFactorTypes As New InsCollection(Of DiscountSurchargeOverrideFactorType)
        ''' <summary>
        ''' The distance lists order as "DistanceBandTypes", "DistanceToWaters", "DistanceTypes": B
        ''' is below T, and after "DistanceT" o is below y.
        ''' </summary>
        <DataMember(Name:="DistanceBandTypes")>
        Private m_DistanceBandTypes As New InsCollection(Of DistanceBandType)
        <DataMember(Name:="DistanceToWaters")>
        Private m_DistanceToWaters As New InsCollection(Of DistanceToWater)
        <DataMember(Name:="DistanceTypes")>
        Private m_DistanceTypes As New InsCollection(Of DistanceType)
        ''' <summary>
        ''' "Div" follows "Dis" (s below v), so this list is written after the distance lists and
        ''' before "DoesYardRateApplyTypes".
        ''' </summary>
        <DataMember(Name:="DivingBoardTypes")>
        Private m_DivingBoardTypes As New InsCollection(Of DivingBoardType)
        ''' <summary>
        ''' The wire name ends in Types, but the items are DoesYardRateApply. Changing the item type
        ''' changes what is serialized; changing the Name changes where it is found.
        ''' </summary>
        <DataMember(Name:="DoesYardRateApplyTypes")>
        Private m_DoesYardRateApplyTypes As New InsCollection(Of DoesYardRateApply)
        ''' <summary>
        ''' "DoesYardRateApplyTypes" precedes "DoorTypes" because e is below o after "Do".
        ''' </summary>
        <DataMember(Name:="DoorTypes")>
        Private m_DoorTypes As New InsCollection(Of DoorType)
        ''' <summary>
        ''' Ordinal order does not match the file in this group. After "Drive", "DriveTypes" (T,
        ''' 0x54) comes first, then "DrivecamContractTypes" (c, 0x63), then the "Driver" names (r,
        ''' 0x72): "DriverExcludeReasons", "DriverExcludeTypes", "DriverOccupationTypes",
        ''' "DriverTrainingProgramTypes" and finally "DriverTypes", since after "DriverT" r is below
        ''' y.
        ''' </summary>
        <DataMember(Name:="DriverTypes")>
        Private m_DriverTypes As New InsCollection(Of DriverType)
        <DataMember(Name:="DrivecamContractTypes")>
        Private m_DrivecamContractTypes As New InsCollection(Of DrivecamContractType)
        <DataMember(Name:="DriveTypes")>
        Private m_DriveTypes As New InsCollection(Of DriveType)
        ''' <summary>
        ''' "DriverExcludeReasons" precedes "DriverExcludeTypes" because R is below T.
        ''' </summary>
        <DataMember(Name:="DriverExcludeReasons")>
        Private m_DriverExcludeReasons As New InsCollection(Of DriverExcludeReason)
        <DataMember(Name:="DriverExcludeTypes")>
        Private m_DriverExcludeTypes As New InsCollection(Of DriverExcludeType)
        <DataMember(Name:="DriverOccupationTypes")>
        Private m_DriverOccupationTypes As New InsCollection(Of DriverOccupationType)
        <DataMember(Name:="DriverTrainingProgramTypes")>
        Private m_DriverTrainingProgramTypes As New InsCollection(Of DriverTrainingProgramType)
        ''' <summary>
        ''' The field is plural, m_DuplicateRecordsTypes, while the wire name is the singular
        ''' DuplicateRecordsType. Renaming the field is harmless, but changing the Name breaks
        ''' existing payloads.
        ''' </summary>
        <DataMember(Name:="DuplicateRecordsType")>
        Private m_DuplicateRecordsTypes As New InsCollection(Of DuplicateRecordsType)
        ''' <summary>
        ''' "Du" precedes "Dw", so "DuplicateRecordsType" comes first; the three dwelling lists then
        ''' sort by L, T, U after "Dwelling", matching the file.
        ''' </summary>
        <DataMember(Name:="DwellingLocationTypes")>
        Private m_DwellingLocationTypes As New InsCollection(Of DwellingLocationType)
        <DataMember(Name:="DwellingTypes")>
        Private m_DwellingTypes As New InsCollection(Of DwellingType)
        <DataMember(Name:="DwellingUseTypes")>
        Private m_DwellingUseTypes As New InsCollection(Of DwellingUseType)
        ''' <summary>
        ''' "ECTypes" is written ahead of these earthquake lists and of every E name with a
        ''' lower-case second letter, because C (0x43) is below a (0x61). Among the earthquake
        ''' lists, B, D and Z give the same order as the file.
        ''' </summary>
        <DataMember(Name:="EarthquakeBuildingClassificationTypes")>
        Private m_EarthquakeBuildingClassificationTypes As New InsCollection(Of EarthquakeBuildingClassificationType)
        <DataMember(Name:="EarthquakeDeductibles")>
        Private m_EarthquakeDeductibles As New InsCollection(Of EarthquakeDeductible)
        <DataMember(Name:="EarthquakeZones")>
        Private m_EarthquakeZones As New InsCollection(Of EarthquakeZone)
        ''' <summary>
        ''' "ECTypes" is therefore the first E element on the wire, despite being declared after
        ''' three other E lists.
        ''' </summary>
        <DataMember(Name:="ECTypes")>
        Private m_ECTypes As New InsCollection(Of ECType)
        ''' <summary>
        ''' "Ed" follows "Ea" and precedes "El", so this list sits between the earthquake lists and
        ''' the electronic-stability list; "ElectronicStabilityType" in turn precedes
        ''' "ElevationGradeTypes" because c is below v.
        ''' </summary>
        <DataMember(Name:="EducationTypes")>
        Private m_EducationTypes As New InsCollection(Of EducationType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular ElectronicStabilityType. The Name
        ''' is what existing payloads match on.
        ''' </summary>
        <DataMember(Name:="ElectronicStabilityType")>
        Private m_ElectronicStabilityTypes As New InsCollection(Of ElectronicStabilityType)
        <DataMember(Name:="ElevationGradeTypes")>
        Private m_ElevationGradeTypes As New InsCollection(Of ElevationGradeType)
        ''' <summary>
        ''' "EmployeeTheftScheduleTypes", "EmployerBusinessTypes" and "EmploymentDurationTypes" keep
        ''' their file order on the wire: the first two share "Employe" and split on e against r,
        ''' and both beat "Employm" because e is below m.
        ''' </summary>
        <DataMember(Name:="EmployeeTheftScheduleTypes")>
        Private m_EmployeeTheftScheduleTypes As New InsCollection(Of EmployeeTheftScheduleType)
        <DataMember(Name:="EmployerBusinessTypes")>
        Private m_EmployerBusinessTypes As New InsCollection(Of EmployerBusinessType)
        <DataMember(Name:="EmploymentDurationTypes")>
        Private m_EmploymentDurationTypes As New InsCollection(Of EmploymentDurationType)
        ''' <summary>
        ''' "EngineTypes" and "EntityTypes" split on g against t, and both follow the "Em" names
        ''' because m is below n.
        ''' </summary>
        <DataMember(Name:="EngineTypes")>
        Private m_EngineTypes As New InsCollection(Of EngineType)
        <DataMember(Name:="EntityTypes")>
        Private m_EntityTypes As New InsCollection(Of EntityType)
        ''' <summary>
        ''' The "Ex" names sort by the letters that follow: "Exc" (excepted, then exclusion, since e
        ''' is below l), "Exh", "Exp", "Ext". The exhibit pair splits on E against P.
        ''' </summary>
        <DataMember(Name:="ExceptedCauseOfLossTypes")>
        Private m_ExceptedCauseOfLossTypes As New InsCollection(Of ExceptedCauseOfLossType)
        <DataMember(Name:="ExclusionTypes")>
        Private m_ExclusionTypes As New InsCollection(Of ExclusionType)
        <DataMember(Name:="ExhibitEMailTypes")>
        Private m_ExhibitEMailTypes As New InsCollection(Of ExhibitEMailType)
        <DataMember(Name:="ExhibitPhoneTypes")>
        Private m_ExhibitPhoneTypes As New InsCollection(Of ExhibitPhoneType)
        ''' <summary>
        ''' "ExperienceCredits" precedes the three rating lists because C is below R; those then
        ''' order as "ExperienceRatingPeriodStatusTypes", "ExperienceRatingPeriodTypes",
        ''' "ExperienceRatingTypes", with S below T after "Period" and P below T after "Rating".
        ''' </summary>
        <DataMember(Name:="ExperienceCredits")>
        Private m_ExperienceCredits As New InsCollection(Of ExperienceCredit)
        <DataMember(Name:="ExperienceRatingPeriodStatusTypes")>
        Private m_ExperienceRatingPeriodStatusTypes As New InsCollection(Of ExperienceRatingPeriodStatusType)
        <DataMember(Name:="ExperienceRatingPeriodTypes")>
        Private m_ExperienceRatingPeriodTypes As New InsCollection(Of ExperienceRatingPeriodType)
        <DataMember(Name:="ExperienceRatingTypes")>
        Private m_ExperienceRatingTypes As New InsCollection(Of ExperienceRatingType)
        ''' <summary>
        ''' The wire name and field spell "Numberof" with a lower-case o, while the item type is
        ''' ExtendedNumberOfDaysType. Element names match case-sensitively, so a member named
        ''' "ExtendedNumberOfDaysTypes" would not read data written under this name.
        ''' </summary>
        <DataMember(Name:="ExtendedNumberofDaysTypes")>
        Private m_ExtendedNumberofDaysTypes As New InsCollection(Of ExtendedNumberOfDaysType)
        ''' <summary>
        ''' "ExtendedPeriodOfIndemnityOptionTypes" precedes "ExtendedPeriodTypes" because O is below
        ''' T, and both follow "ExtendedNumberofDaysTypes" since N is below P.
        ''' </summary>
        <DataMember(Name:="ExtendedPeriodOfIndemnityOptionTypes")>
        Private m_ExtendedPeriodOfIndemnityOptionTypes As New InsCollection(Of ExtendedPeriodOfIndemnityOptionType)
        <DataMember(Name:="ExtendedPeriodTypes")>
        Private m_ExtendedPeriodTypes As New InsCollection(Of ExtendedPeriodType)
        ''' <summary>
        ''' Although declared after the "Extended" lists, "ExtendFarmIncomeOptionTypes" and
        ''' "ExtendNonOwnershipRatingType" are written before them: after "Extend", F (0x46) and N
        ''' (0x4E) are upper-case and sort below e (0x65).
        ''' </summary>
        <DataMember(Name:="ExtendFarmIncomeOptionTypes")>
        Private m_ExtendFarmIncomeOptionTypes As New InsCollection(Of ExtendFarmIncomeOptionType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular ExtendNonOwnershipRatingType. The
        ''' Name is what existing payloads match on.
        ''' </summary>
        <DataMember(Name:="ExtendNonOwnershipRatingType")>
        Private m_ExtendNonOwnershipRatingTypes As New InsCollection(Of ExtendNonOwnershipRatingType)
        ''' <summary>
        ''' "Extent" follows "Extend" (d below t), so this list is written after every "Extend" name
        ''' and is the last E element.
        ''' </summary>
        <DataMember(Name:="ExtentOfProtectionTypes")>
        Private m_ExtentOfProtectionTypes As New InsCollection(Of ExtentOfProtectionType)
        ''' <summary>
        ''' "Fai" precedes "Fam" and "Far", so this is the first F element written, followed by
        ''' "FamilyUnits".
        ''' </summary>
        <DataMember(Name:="FaithfulPerformanceOfDutyTypes")>
        Private m_FaithfulPerformanceOfDutyTypes As New InsCollection(Of FaithfulPerformanceOfDutyType)
        ''' <summary>
        ''' The item type FamilyUnits is plural and identical to the element name, as with
        ''' ClaimForms; the Name attribute fixes the element either way.
        ''' </summary>
        <DataMember(Name:="FamilyUnits")>
        Private m_FamilyUnits As New InsCollection(Of FamilyUnits)
        ''' <summary>
        ''' On the wire "FarmTypes" does not lead the farm lists. After "Farm", the capitals C, D,
        ''' P, S, T, U order them as "FarmConstructionTypes", "FarmDescriptionTypes",
        ''' "FarmProtectionClassTypes", "FarmSizeTypes", "FarmStructureTypes", "FarmTypes",
        ''' "FarmUseCodeTypes", and "FarmedByTypes" comes last because its lower-case e sorts above
        ''' every capital.
        ''' </summary>
        <DataMember(Name:="FarmTypes")>
        Private m_FarmTypes As New InsCollection(Of FarmType)
        <DataMember(Name:="FarmConstructionTypes")>
        Private m_FarmConstructionTypes As New InsCollection(Of FarmConstructionType)
        <DataMember(Name:="FarmDescriptionTypes")>
        Private m_FarmDescriptionTypes As New InsCollection(Of FarmDescriptionType)
        <DataMember(Name:="FarmedByTypes")>
        Private m_FarmedByTypes As New InsCollection(Of FarmedByType)
        <DataMember(Name:="FarmProtectionClassTypes")>
        Private m_FarmProtectionClassTypes As New InsCollection(Of FarmProtectionClassType)
        <DataMember(Name:="FarmSizeTypes")>
        Private m_FarmSizeTypes As New InsCollection(Of FarmSizeType)
        <DataMember(Name:="FarmStructureTypes")>
        Private m_FarmStructureTypes As New InsCollection(Of FarmStructureType)
        <DataMember(Name:="FarmUseCodeTypes")>
        Private m_FarmUseCodeTypes As New InsCollection(Of FarmUseCodeType)
        ''' <summary>
        ''' "Fe" follows "Fa", so this list comes after "FarmedByTypes" and before the filing lists,
        ''' e being below i.
        ''' </summary>
        <DataMember(Name:="FellowEmployeeCoverageTypes")>
        Private m_FellowEmployeeCoverageTypes As New InsCollection(Of FellowEmployeeCoverageType)
        ''' <summary>
        ''' The filing lists order by A, R, S after "Filing", matching the file, and all precede the
        ''' fire lists because l is below r in the third letter.
        ''' </summary>
        <DataMember(Name:="FilingActionTypes")>
        Private m_FilingActionTypes As New InsCollection(Of FilingActionType)
        <DataMember(Name:="FilingRequiredTypes")>
        Private m_FilingRequiredTypes As New InsCollection(Of FilingRequiredType)
        <DataMember(Name:="FilingStatusTypes")>
        Private m_FilingStatusTypes As New InsCollection(Of FilingStatusType)
        ''' <summary>
        ''' After "Fire", the capitals A, B, D, H order the alarm, burglar-alarm,
        ''' department-distance, district-name and hydrant lists; "FireDepartmentDistanceTypes"
        ''' precedes "FireDistrictNames" because e is below i. "FireplaceTypes" comes after all of
        ''' them because p is lower-case.
        ''' </summary>
        <DataMember(Name:="FireAlarmTypes")>
        Private m_FireAlarmTypes As New InsCollection(Of FireAlarmType)
        <DataMember(Name:="FireBurglarAlarmTypes")>
        Private m_FireBurglarAlarmTypes As New InsCollection(Of FireBurglarAlarmType)
        <DataMember(Name:="FireDepartmentDistanceTypes")>
        Private m_FireDepartmentDistanceTypes As New InsCollection(Of FireDepartmentDistanceType)
        <DataMember(Name:="FireDistrictNames")>
        Private m_FireDistrictNames As New InsCollection(Of FireDistrictName)
        <DataMember(Name:="FireHydrantDistances")>
        Private m_FireHydrantDistances As New InsCollection(Of FireHydrantDistance)
        <DataMember(Name:="FireplaceTypes")>
        Private m_FireplaceTypes As New InsCollection(Of FireplaceType)
        ''' <summary>
        ''' "Fl" lies between "Fi" and "Fo", so this list follows the fire lists and precedes the
        ''' form lists, as in the file.
        ''' </summary>
        <DataMember(Name:="FloodZoneTypes")>
        Private m_FloodZoneTypes As New InsCollection(Of FloodZoneType)
        ''' <summary>
        ''' "FormTypes" is written before "Forms", the reverse of the file: after "Form", T (0x54)
        ''' is below s (0x73). "FoundationTypes" follows both because r is below u.
        ''' </summary>
        <DataMember(Name:="Forms")>
        Private m_Forms As New InsCollection(Of Form)
        <DataMember(Name:="FormTypes")>
        Private m_FormTypes As New InsCollection(Of FormType)
        <DataMember(Name:="FoundationTypes")>
        Private m_FoundationTypes As New InsCollection(Of FoundationType)
        ''' <summary>
        ''' "Fu" is the highest F prefix, so "FuelTypes" is the last F element written.
        ''' </summary>
        <DataMember(Name:="FuelTypes")>
        Private m_FuelTypes As New InsCollection(Of FuelType)
        ''' <summary>
        ''' The G lists run "GeneralFloaterTypes", the three geo-code lists in the order O, R, T
        ''' after "GeoCode", then "GroupTypes", matching the file; "Gen" precedes "Geo" because n is
        ''' below o.
        ''' </summary>
        <DataMember(Name:="GeneralFloaterTypes")>
        Private m_GeneralFloaterTypes As New InsCollection(Of GeneralFloaterType)
        <DataMember(Name:="GeoCodeOverrides")>
        Private m_GeoCodeOverrides As New InsCollection(Of GeoCodeOverride)
        <DataMember(Name:="GeoCodeRequireds")>
        Private m_GeoCodeRequireds As New InsCollection(Of GeoCodeRequired)
        <DataMember(Name:="GeoCodeTypes")>
        Private m_GeoCodeTypes As New InsCollection(Of GeoCodeType)
        <DataMember(Name:="GroupTypes")>
        Private m_GroupTypes As New InsCollection(Of GroupType)
        ''' <summary>
        ''' "HAGTypes" is the first H element written: its second character A is upper-case, while
        ''' every other H name continues with a lower-case letter.
        ''' </summary>
        <DataMember(Name:="HAGTypes")>
        Private m_HAGTypes As New InsCollection(Of HAGType)
        ''' <summary>
        ''' "He" precedes "Ho", "Hp" and "Hu", so the heating list follows only "HAGTypes" on the
        ''' wire.
        ''' </summary>
        <DataMember(Name:="HeatingTypes")>
        Private m_HeatingTypes As New InsCollection(Of HeatingType)
        ''' <summary>
        ''' The five home-based-business lists sort by the word after "HomeBasedBusiness": B, then
        ''' the two "Class" names, then C-o, then F, in file order; "HomeBasedBusinessClassCodes"
        ''' precedes "HomeBasedBusinessClassificationTypes" because C is below i after "Class".
        ''' </summary>
        <DataMember(Name:="HomeBasedBusinessBusinessLocationTypes")>
        Private m_HomeBasedBusinessBusinessLocationTypes As New InsCollection(Of HomeBasedBusinessBusinessLocationType)
        <DataMember(Name:="HomeBasedBusinessClassCodes")>
        Private m_HomeBasedBusinessClassCodes As New InsCollection(Of HomeBasedBusinessClassCode)
        <DataMember(Name:="HomeBasedBusinessClassificationTypes")>
        Private m_HomeBasedBusinessClassificationTypes As New InsCollection(Of HomeBasedBusinessClassificationType)
        <DataMember(Name:="HomeBasedBusinessCoverageTypes")>
        Private m_HomeBasedBusinessCoverageTypes As New InsCollection(Of HomeBasedBusinessCoverageType)
        <DataMember(Name:="HomeBasedBusinessFormOfBusinessTypes")>
        Private m_HomeBasedBusinessFormOfBusinessTypes As New InsCollection(Of HomeBasedBusinessFormOfBusinessType)
        ''' <summary>
        ''' "Horsepowers" is written before "HpCcTypes" because o (0x6F) is below p (0x70), and both
        ''' precede the "Hu" lists; "Hom" precedes "Hor" since m is below r.
        ''' </summary>
        <DataMember(Name:="Horsepowers")>
        Private m_Horsepowers As New InsCollection(Of Horsepower)
        <DataMember(Name:="HpCcTypes")>
        Private m_HpCcTypes As New InsCollection(Of HpCcType)
        ''' <summary>
        ''' These four hull lists have no plural ending: each wire name equals its item type's name.
        ''' "HullDeductibleClassI" is a prefix of "HullDeductibleClassII", so the shorter name is
        ''' written first; the deductible pair precedes the type pair because D is below T.
        ''' </summary>
        <DataMember(Name:="HullDeductibleClassI")>
        Private m_HullDeductibleClassI As New InsCollection(Of HullDeductibleClassI)
        <DataMember(Name:="HullDeductibleClassII")>
        Private m_HullDeductibleClassII As New InsCollection(Of HullDeductibleClassII)
        ''' <summary>
        ''' The same prefix rule writes "HullTypeClassI" before "HullTypeClassII". These lists are
        ''' separate from "WatercraftHullClassITypes" and "WatercraftHullClassIITypes" further down,
        ''' which have their own elements.
        ''' </summary>
        <DataMember(Name:="HullTypeClassI")>
        Private m_HullTypeClassI As New InsCollection(Of HullTypeClassI)
        <DataMember(Name:="HullTypeClassII")>
        Private m_HullTypeClassII As New InsCollection(Of HullTypeClassII)
        ''' <summary>
        ''' After "Hurricane", the capitals C, D, I, M, P, R, T, W order the hurricane lists;
        ''' "HurricaneInspectionTypes" precedes "HurricaneInternalPressures" since s is below t.
        ''' </summary>
        <DataMember(Name:="HurricaneConstructionTypes")>
        Private m_HurricaneConstructionTypes As New InsCollection(Of HurricaneConstructionType)
        <DataMember(Name:="HurricaneDeckTypes")>
        Private m_HurricaneDeckTypes As New InsCollection(Of HurricaneDeckType)
        <DataMember(Name:="HurricaneInspectionTypes")>
        Private m_HurricaneInspectionTypes As New InsCollection(Of HurricaneInspectionType)
        <DataMember(Name:="HurricaneInternalPressures")>
        Private m_HurricaneInternalPressures As New InsCollection(Of HurricaneInternalPressure)
        <DataMember(Name:="HurricaneMinimumLoadTypes")>
        Private m_HurricaneMinimumLoadTypes As New InsCollection(Of HurricaneMinimumLoadType)
        ''' <summary>
        ''' "HurricanePressureTypes" precedes "HurricaneProtectionTypes" (e below o), and
        ''' "HurricaneResistantTypes" precedes "HurricaneRoofTypes" for the same reason.
        ''' </summary>
        <DataMember(Name:="HurricanePressureTypes")>
        Private m_HurricanePressureTypes As New InsCollection(Of HurricanePressureType)
        <DataMember(Name:="HurricaneProtectionTypes")>
        Private m_HurricaneProtectionTypes As New InsCollection(Of HurricaneProtectionType)
        <DataMember(Name:="HurricaneResistantTypes")>
        Private m_HurricaneResistantTypes As New InsCollection(Of HurricaneResistantType)
        <DataMember(Name:="HurricaneRoofTypes")>
        Private m_HurricaneRoofTypes As New InsCollection(Of HurricaneRoofType)
        <DataMember(Name:="HurricaneTerritoryExposures")>
        Private m_HurricaneTerritoryExposures As New InsCollection(Of HurricaneTerritoryExposure)
        ''' <summary>
        ''' "HurricaneWallConnectionTypes" precedes "HurricaneWaterTypes" because l is below t after
        ''' "HurricaneWa"; both precede the wind-speed lists since a is below i.
        ''' </summary>
        <DataMember(Name:="HurricaneWallConnectionTypes")>
        Private m_HurricaneWallConnectionTypes As New InsCollection(Of HurricaneWallConnectionType)
        <DataMember(Name:="HurricaneWaterTypes")>
        Private m_HurricaneWaterTypes As New InsCollection(Of HurricaneWaterType)
        ''' <summary>
        ''' "HurricaneWindSpeedTypes" is written before "HurricaneWindSpeeds", the reverse of the
        ''' file: after "HurricaneWindSpeed", T (0x54) is below s (0x73).
        ''' </summary>
        <DataMember(Name:="HurricaneWindSpeeds")>
        Private m_HurricaneWindSpeeds As New InsCollection(Of HurricaneWindSpeed)
        <DataMember(Name:="HurricaneWindSpeedTypes")>
        Private m_HurricaneWindSpeedTypes As New InsCollection(Of HurricaneWindSpeedType)
        ''' <summary>
        ''' "Incid" precedes "Inclu" because d is below l, so this list is written ahead of every
        ''' inclusion-exclusion list.
        ''' </summary>
        <DataMember(Name:="IncidentalCoverageTypes")>
        Private m_IncidentalCoverageTypes As New InsCollection(Of IncidentalCoverageType)
        ''' <summary>
        ''' Ordinal order after "InclusionExclusion" runs: the two coverage lists ("CoverageA"
        ''' before "CoverageT"), "LiabilityCoverageTypes", "ProgramTypes", the scheduled-item lists,
        ''' then "InclusionExclusionTypes" last, because T follows S.
        ''' </summary>
        <DataMember(Name:="InclusionExclusionCoverageAppliesToTypes")>
        Private m_InclusionExclusionCoverageAppliesToTypes As New InsCollection(Of InclusionExclusionCoverageAppliesToType)
        <DataMember(Name:="InclusionExclusionCoverageTypes")>
        Private m_InclusionExclusionCoverageTypes As New InsCollection(Of InclusionExclusionCoverageType)
        <DataMember(Name:="InclusionExclusionLiabilityCoverageTypes")>
        Private m_InclusionExclusionLiabilityCoverageTypes As New InsCollection(Of InclusionExclusionLiabilityCoverageType)
        <DataMember(Name:="InclusionExclusionProgramTypes")>
        Private m_InclusionExclusionProgramTypes As New InsCollection(Of InclusionExclusionProgramType)
        ''' <summary>
        ''' After "InclusionExclusionScheduledItem", the scheduled-item lists order as
        ''' "ParagraphReferenceTypes", "PositionTitleTypes", "PropertyExclusionTypes",
        ''' "PropertyTypes", "Types", "WaiverOfSubrogationAmountTypes": a, o, r ascend after P, and
        ''' E is below T after "Property".
        ''' </summary>
        <DataMember(Name:="InclusionExclusionScheduledItemParagraphReferenceTypes")>
        Private m_InclusionExclusionScheduledItemParagraphReferenceTypes As New InsCollection(Of InclusionExclusionScheduledItemParagraphReferenceType)
        <DataMember(Name:="InclusionExclusionScheduledItemPositionTitleTypes")>
        Private m_InclusionExclusionScheduledItemPositionTitleTypes As New InsCollection(Of InclusionExclusionScheduledItemPositionTitleType)
        ''' <summary>
        ''' So "InclusionExclusionScheduledItemPropertyExclusionTypes" is written before this list,
        ''' the reverse of their file order.
        ''' </summary>
        <DataMember(Name:="InclusionExclusionScheduledItemPropertyTypes")>
        Private m_InclusionExclusionScheduledItemPropertyTypes As New InsCollection(Of InclusionExclusionScheduledItemPropertyType)
        <DataMember(Name:="InclusionExclusionScheduledItemPropertyExclusionTypes")>
        Private m_InclusionExclusionScheduledItemPropertyExclusionTypes As New InsCollection(Of InclusionExclusionScheduledItemPropertyExclusionType)
        <DataMember(Name:="InclusionExclusionScheduledItemTypes")>
        Private m_InclusionExclusionScheduledItemTypes As New InsCollection(Of InclusionExclusionScheduledItemType)
        <DataMember(Name:="InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes")>
        Private m_InclusionExclusionScheduledItemWaiverOfSubrogationAmountTypes As New InsCollection(Of InclusionExclusionScheduledItemWaiverOfSubrogationAmountType)
        <DataMember(Name:="InclusionExclusionTypes")>
        Private m_InclusionExclusionTypes As New InsCollection(Of InclusionExclusionType)
        ''' <summary>
        ''' The wire name is IncreasedCostOfLoss, while the field is m_IncreasedCostOfLosses. Only
        ''' the Name has to stay fixed.
        ''' </summary>
        <DataMember(Name:="IncreasedCostOfLoss")>
        Private m_IncreasedCostOfLosses As New InsCollection(Of IncreasedCostOfLoss)
        ''' <summary>
        ''' "IncreaseVacantPremiumTypes" is written before "IncreasedCostOfLoss" and
        ''' "IncreasedLimits": after "Increase", V (0x56) is below d (0x64). The two "Increased"
        ''' names then split on C against L.
        ''' </summary>
        <DataMember(Name:="IncreasedLimits")>
        Private m_IncreasedLimits As New InsCollection(Of IncreasedLimit)
        <DataMember(Name:="IncreaseVacantPremiumTypes")>
        Private m_IncreaseVacantPremiumTypes As New InsCollection(Of IncreaseVacantPremiumType)
        ''' <summary>
        ''' "Ind" follows "Inc" and precedes "Inf", so this list lies between the increase lists and
        ''' "InflationGuardTypes".
        ''' </summary>
        <DataMember(Name:="IndemnityOptionTypes")>
        Private m_IndemnityOptionTypes As New InsCollection(Of IndemnityOptionType)
        ''' <summary>
        ''' "InflationGuardTypes" is written before "InlandMarineTypes", the reverse of the file,
        ''' because f is below l; "InspectionFeeTypes" follows both since l is below s.
        ''' </summary>
        <DataMember(Name:="InlandMarineTypes")>
        Private m_InlandMarineTypes As New InsCollection(Of InlandMarineType)
        <DataMember(Name:="InflationGuardTypes")>
        Private m_InflationGuardTypes As New InsCollection(Of InflationGuardType)
        <DataMember(Name:="InspectionFeeTypes")>
        Private m_InspectionFeeTypes As New InsCollection(Of InspectionFeeType)
        ''' <summary>
        ''' After "Insurance", the capitals L, R, S order the lapsed, risk-services-inspection and
        ''' score lists; "InsuranceScoreCreditTypes" is written before "InsuranceScoreTypes" because
        ''' C is below T, the reverse of the file.
        ''' </summary>
        <DataMember(Name:="InsuranceLapsedTypes")>
        Private m_InsuranceLapsedTypes As New InsCollection(Of InsuranceLapsedType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular
        ''' InsuranceRiskServicesInspectionType. The Name is what existing payloads match on.
        ''' </summary>
        <DataMember(Name:="InsuranceRiskServicesInspectionType")>
        Private m_InsuranceRiskServicesInspectionTypes As New InsCollection(Of InsuranceRiskServicesInspectionType)
        <DataMember(Name:="InsuranceScoreTypes")>
        Private m_InsuranceScoreTypes As New InsCollection(Of InsuranceScoreType)
        <DataMember(Name:="InsuranceScoreCreditTypes")>
        Private m_InsuranceScoreCreditTypes As New InsCollection(Of InsuranceScoreCreditType)
        ''' <summary>
        ''' "Insured" follows every "Insurance" name because a is below e after "Insur", so this is
        ''' the last of the insurance lists.
        ''' </summary>
        <DataMember(Name:="InsuredIsTypes")>
        Private m_InsuredIsTypes As New InsCollection(Of InsuredIsType)
        ''' <summary>
        ''' The item type InterfaceXslMaps is plural and equal to the element name; "Inte" sorts
        ''' after "Insu" since s is below t, so this list follows the insured list on the wire.
        ''' </summary>
        <DataMember(Name:="InterfaceXslMaps")>
        Private m_InterfaceXslMaps As New InsCollection(Of InterfaceXslMaps)
        <DataMember(Name:="IssueExceptions")>
        Private m_IssueExceptions As New InsCollection(Of IssueException)
        <DataMember(Name:="IssueStatuses")>
        Private m_IssueStatuses As New InsCollection(Of IssueStatus)
        <DataMember(Name:="KeroseneHeaterTypes")>
        Private m_KeroseneHeaterTypes As New InsCollection(Of KeroseneHeaterType)
        ''' <summary>
        ''' The L lists with second letter e come first: "LengthTypes" before
        ''' "LessorsLiabilityTypes" because n is below s.
        ''' </summary>
        <DataMember(Name:="LengthTypes")>
        Private m_LengthTypes As New InsCollection(Of LengthType)
        <DataMember(Name:="LessorsLiabilityTypes")>
        Private m_LessorsLiabilityTypes As New InsCollection(Of LessorsLiabilityType)
        ''' <summary>
        ''' After "Liability", the capitals D, L, O, S, T order the liability lists, and the detail
        ''' pair splits on G against O. "LiabilityLimits" precedes "LiabilityOptions" since L is
        ''' below O.
        ''' </summary>
        <DataMember(Name:="LiabilityDetailGroupTypes")>
        Private m_LiabilityDetailGroupTypes As New InsCollection(Of LiabilityDetailGroupType)
        <DataMember(Name:="LiabilityDetailOptionTypes")>
        Private m_LiabilityDetailOptionTypes As New InsCollection(Of LiabilityDetailOptionType)
        <DataMember(Name:="LiabilityLimits")>
        Private m_LiabilityLimits As New InsCollection(Of LiabilityLimit)
        <DataMember(Name:="LiabilityOptions")>
        Private m_LiabilityOptions As New InsCollection(Of LiabilityOption)
        ''' <summary>
        ''' The wire name ends in Types, but the items are LiabilitySurchargeGroup.
        ''' </summary>
        <DataMember(Name:="LiabilitySurchargeGroupTypes")>
        Private m_LiabilitySurchargeGroupTypes As New InsCollection(Of LiabilitySurchargeGroup)
        ''' <summary>
        ''' "LiabilitySurchargeGroupTypes" precedes "LiabilityTypes" because S is below T; all the
        ''' liability lists precede "LicenseStatuses" since a is below c after "Li".
        ''' </summary>
        <DataMember(Name:="LiabilityTypes")>
        Private m_LiabilityTypes As New InsCollection(Of LiabilityType)
        <DataMember(Name:="LicenseStatuses")>
        Private m_LicenseStatuses As New InsCollection(Of LicenseStatus)
        ''' <summary>
        ''' "LicenseStatuses" precedes "LicenseTypes" (S before T).
        ''' </summary>
        <DataMember(Name:="LicenseTypes")>
        Private m_LicenseTypes As New InsCollection(Of LicenseType)
        ''' <summary>
        ''' "LimitTypes" is written before "LimitedPerilsCategoryTypes" and
        ''' "LimitsOnLossPaymentsTypes": after "Limit", T is upper-case and sorts below both e and
        ''' s; "Limited" then precedes "Limits" because e is below s.
        ''' </summary>
        <DataMember(Name:="LimitTypes")>
        Private m_LimitTypes As New InsCollection(Of LimitType)
        <DataMember(Name:="LimitedPerilsCategoryTypes")>
        Private m_LimitedPerilsCategoryTypes As New InsCollection(Of LimitedPerilsCategoryType)
        <DataMember(Name:="LimitsOnLossPaymentsTypes")>
        Private m_LimitsOnLossPaymentsTypes As New InsCollection(Of LimitsOnLossPaymentsType)
        ''' <summary>
        ''' "Liq" follows "Lim" and precedes "Liv", so the liquor list sits between the limit lists
        ''' and "LivestockTypes"; "LoadingChargeTypes" follows since i is below o.
        ''' </summary>
        <DataMember(Name:="LiquorLiabilityClassCodeTypes")>
        Private m_LiquorLiabilityClassCodeTypes As New InsCollection(Of LiquorLiabilityClassCodeType)
        <DataMember(Name:="LivestockTypes")>
        Private m_LivestockTypes As New InsCollection(Of LivestockType)
        <DataMember(Name:="LoadingChargeTypes")>
        Private m_LoadingChargeTypes As New InsCollection(Of LoadingChargeType)
        ''' <summary>
        ''' "LocationAcreageCountyTypes" precedes "LocationAcreageTypes" because C is below T after
        ''' "LocationAcreage".
        ''' </summary>
        <DataMember(Name:="LocationAcreageCountyTypes")>
        Private m_LocationAcreageCountyTypes As New InsCollection(Of LocationAcreageCountyType)
        <DataMember(Name:="LocationAcreageTypes")>
        Private m_LocationAcreageTypes As New InsCollection(Of LocationAcreageType)
        ''' <summary>
        ''' The wire name has a lower-case c in "Locationcost", unlike the field. Element names are
        ''' matched case-sensitively, so this exact spelling must stay for data already written
        ''' under it to load into this field.
        ''' </summary>
        <DataMember(Name:="LocationcostEstimatorSourceTypes")>
        Private m_LocationCostEstimatorSourceTypes As New InsCollection(Of LocationCostEstimatorSourceType)
        ''' <summary>
        ''' Because of the lower-case c in its Name, the cost-estimator list above is written after
        ''' every "Location" name that continues with a capital: the order is
        ''' "LocationAcreageCountyTypes", "LocationAcreageTypes", "LocationDefaults",
        ''' "LocationTypes", "LocationUnderwritingCodes", then "LocationcostEstimatorSourceTypes".
        ''' </summary>
        <DataMember(Name:="LocationDefaults")>
        Private m_LocationDefaults As New InsCollection(Of LocationDefault)
        <DataMember(Name:="LocationTypes")>
        Private m_LocationTypes As New InsCollection(Of LocationType)
        <DataMember(Name:="LocationUnderwritingCodes")>
        Private m_LocationUnderwritingCodes As New InsCollection(Of LocationUnderwritingCode)
        ''' <summary>
        ''' "Los" follows "Loc", so every loss list comes after all location lists; after "Loss", C,
        ''' D, F, H order the credit, development, free and history lists.
        ''' </summary>
        <DataMember(Name:="LossCreditDebitTypes")>
        Private m_LossCreditDebitTypes As New InsCollection(Of LossCreditDebitType)
        ''' <summary>
        ''' "LossDevelopmentFactorTypes" precedes "LossDevelopmentTypes" because F is below T.
        ''' </summary>
        <DataMember(Name:="LossDevelopmentFactorTypes")>
        Private m_LossDevelopmentFactorTypes As New InsCollection(Of LossDevelopmentFactorType)
        <DataMember(Name:="LossDevelopmentTypes")>
        Private m_LossDevelopmentTypes As New InsCollection(Of LossDevelopmentType)
        <DataMember(Name:="LossFreeTypes")>
        Private m_LossFreeTypes As New InsCollection(Of LossFreeType)
        ''' <summary>
        ''' After "LossHistory", C, L, R, S, T, V order these lists; the S group splits as
        ''' "LossHistorySources", "LossHistoryStatusTypes", "LossHistorySurcharges" because o, t, u
        ''' ascend.
        ''' </summary>
        <DataMember(Name:="LossHistoryComboAdditionTypes")>
        Private m_LossHistoryComboAdditionTypes As New InsCollection(Of LossHistoryComboAdditionType)
        <DataMember(Name:="LossHistoryLocationTypes")>
        Private m_LossHistoryLocationTypes As New InsCollection(Of LossHistoryLocationType)
        <DataMember(Name:="LossHistoryRequireds")>
        Private m_LossHistoryRequireds As New InsCollection(Of LossHistoryRequired)
        <DataMember(Name:="LossHistorySources")>
        Private m_LossHistorySources As New InsCollection(Of LossHistorySource)
        <DataMember(Name:="LossHistoryStatusTypes")>
        Private m_LossHistoryStatusTypes As New InsCollection(Of LossHistoryStatusType)
        <DataMember(Name:="LossHistorySurcharges")>
        Private m_LossHistorySurcharges As New InsCollection(Of LossHistorySurcharge)
        ''' <summary>
        ''' "LossHistoryTypeOfLosses" precedes the two violation lists (T before V), which split on
        ''' l against o after "LossHistoryViolationC".
        ''' </summary>
        <DataMember(Name:="LossHistoryTypeOfLosses")>
        Private m_LossHistoryTypeOfLosses As New InsCollection(Of LossHistoryTypeOfLoss)
        <DataMember(Name:="LossHistoryViolationClassTypes")>
        Private m_LossHistoryViolationClassTypes As New InsCollection(Of LossHistoryViolationClassType)
        <DataMember(Name:="LossHistoryViolationCodeTypes")>
        Private m_LossHistoryViolationCodeTypes As New InsCollection(Of LossHistoryViolationCodeType)
        ''' <summary>
        ''' "MIBReportTypes" and "MIBSupplementTypes", declared further down, are written before
        ''' this list and before every other M name: their second character I (0x49) is upper-case
        ''' and below a (0x61). "MajorConvictionLevelOneTypes" precedes
        ''' "MajorConvictionLevelTwoTypes" because O is below T.
        ''' </summary>
        <DataMember(Name:="MajorConvictionLevelOneTypes")>
        Private m_MajorConvictionLevelOneTypes As New InsCollection(Of MajorConvictionLevelOneType)
        <DataMember(Name:="MajorConvictionLevelTwoTypes")>
        Private m_MajorConvictionLevelTwoTypes As New InsCollection(Of MajorConvictionLevelTwoType)
        ''' <summary>
        ''' "MajorSurchargeTypes" follows both conviction lists (C below S) and precedes
        ''' "ManualReviews" because j is below n.
        ''' </summary>
        <DataMember(Name:="MajorSurchargeTypes")>
        Private m_MajorSurchargeTypes As New InsCollection(Of MajorSurchargeType)
        <DataMember(Name:="ManualReviews")>
        Private m_ManualReviews As New InsCollection(Of ManualReview)
        ''' <summary>
        ''' "ManualReviews" precedes "ManuscriptEndorsementCoverageTypes" because a is below s after
        ''' "Manu"; the masonry lists follow since n is below s in the third letter.
        ''' </summary>
        <DataMember(Name:="ManuscriptEndorsementCoverageTypes")>
        Private m_ManuscriptEndorsementCoverageTypes As New InsCollection(Of ManuscriptEndorsementCoverageType)
        <DataMember(Name:="MasonryTypes")>
        Private m_MasonryTypes As New InsCollection(Of MasonryType)
        <DataMember(Name:="MasonryVeneerLimitationPercentageTypes")>
        Private m_MasonryVeneerLimitationPercentageTypes As New InsCollection(Of MasonryVeneerLimitationPercentageType)
        ''' <summary>
        ''' "Me" follows "Ma", so the medical list comes after the masonry lists;
        ''' "MetroRequestTypes" follows it since d is below t.
        ''' </summary>
        <DataMember(Name:="MedicalPaymentsTypes")>
        Private m_MedicalPaymentsTypes As New InsCollection(Of MedicalPaymentsType)
        <DataMember(Name:="MetroRequestTypes")>
        Private m_MetroRequestTypes As New InsCollection(Of MetroRequestType)
        ''' <summary>
        ''' On the wire "MIBReportTypes" and then "MIBSupplementTypes" (R before S) are the first M
        ''' elements, ahead of "MajorConvictionLevelOneTypes", despite being declared here after
        ''' "MetroRequestTypes".
        ''' </summary>
        <DataMember(Name:="MIBReportTypes")>
        Private m_MIBReportTypes As New InsCollection(Of MIBReportType)
        <DataMember(Name:="MIBSupplementTypes")>
        Private m_MIBSupplementTypes As New InsCollection(Of MIBSupplementType)
        ''' <summary>
        ''' The "Mi" names with a lower-case third letter sort as "MileageRangeTypes",
        ''' "MilitaryTypes", "MinimumPercentageRentedUsedTypes",
        ''' "MiningPropertiesBusinessIncomeTypes", "MinorSurchargeTypes",
        ''' "MiscellaneousLiabilityTypes": e is below i after "Mil", then m, n, o ascend after
        ''' "Mini"/"Mino", and s follows n.
        ''' </summary>
        <DataMember(Name:="MileageRangeTypes")>
        Private m_MileageRangeTypes As New InsCollection(Of MileageRangeType)
        <DataMember(Name:="MilitaryTypes")>
        Private m_MilitaryTypes As New InsCollection(Of MilitaryType)
        <DataMember(Name:="MinimumPercentageRentedUsedTypes")>
        Private m_MinimumPercentageRentedUsedTypes As New InsCollection(Of MinimumPercentageRentedUsedType)
        <DataMember(Name:="MiningPropertiesBusinessIncomeTypes")>
        Private m_MiningPropertiesBusinessIncomeTypes As New InsCollection(Of MiningPropertiesBusinessIncomeType)
        <DataMember(Name:="MinorSurchargeTypes")>
        Private m_MinorSurchargeTypes As New InsCollection(Of MinorSurchargeType)
        <DataMember(Name:="MiscellaneousLiabilityTypes")>
        Private m_MiscellaneousLiabilityTypes As New InsCollection(Of MiscellaneousLiabilityType)
        ''' <summary>
        ''' "Mo" follows "Mi", so the mobile lists come after "MiscellaneousLiabilityTypes";
        ''' "MobileFarmTypes" precedes the mobile-home lists because F is below H.
        ''' </summary>
        <DataMember(Name:="MobileFarmTypes")>
        Private m_MobileFarmTypes As New InsCollection(Of MobileFarmType)
        ''' <summary>
        ''' After "MobileHome", the capitals C, E, F, S, T, W order the home lists, matching the
        ''' file; "MobileHomeContentsCoverageTypes" precedes "MobileHomeCookingLocations" since n is
        ''' below o.
        ''' </summary>
        <DataMember(Name:="MobileHomeContentsCoverageTypes")>
        Private m_MobileHomeContentsCoverageTypes As New InsCollection(Of MobileHomeContentsCoverageType)
        <DataMember(Name:="MobileHomeCookingLocations")>
        Private m_MobileHomeCookingLocations As New InsCollection(Of MobileHomeCookingLocation)
        <DataMember(Name:="MobileHomeExteriorConstructionTypes")>
        Private m_MobileHomeExteriorConstructionTypes As New InsCollection(Of MobileHomeExteriorConstructionType)
        <DataMember(Name:="MobileHomeFoundationConstructionTypes")>
        Private m_MobileHomeFoundationConstructionTypes As New InsCollection(Of MobileHomeFoundationConstructionType)
        <DataMember(Name:="MobileHomeSkirtTypes")>
        Private m_MobileHomeSkirtTypes As New InsCollection(Of MobileHomeSkirtType)
        <DataMember(Name:="MobileHomeTieDownTypes")>
        Private m_MobileHomeTieDownTypes As New InsCollection(Of MobileHomeTieDownType)
        <DataMember(Name:="MobileHomeWiringTypes")>
        Private m_MobileHomeWiringTypes As New InsCollection(Of MobileHomeWiringType)
        ''' <summary>
        ''' "Mod" follows "Mob", and the modifier pair splits on O against T; "MonthlyPeriodTypes"
        ''' and the motor lists follow because d is below n and n below t.
        ''' </summary>
        <DataMember(Name:="ModifierOptions")>
        Private m_ModifierOptions As New InsCollection(Of ModifierOption)
        <DataMember(Name:="ModifierTypes")>
        Private m_ModifierTypes As New InsCollection(Of ModifierType)
        <DataMember(Name:="MonthlyPeriodTypes")>
        Private m_MonthlyPeriodTypes As New InsCollection(Of MonthlyPeriodType)
        <DataMember(Name:="MotorTypes")>
        Private m_MotorTypes As New InsCollection(Of MotorType)
        ''' <summary>
        ''' "MotorTypes" precedes "MotorUseTypes" (T before U), and "MultipleInsuranceCoverageTypes"
        ''' follows both because o is below u.
        ''' </summary>
        <DataMember(Name:="MotorUseTypes")>
        Private m_MotorUseTypes As New InsCollection(Of MotorUseType)
        ''' <summary>
        ''' Protected, unlike most of the lists, so derived classes can use it directly. Reducing it
        ''' to Private would break any derived class that does.
        ''' </summary>
        <DataMember(Name:="MultipleInsuranceCoverageTypes")>
        Protected m_MultipleInsuranceCoverageTypes As New InsCollection(Of MultipleInsuranceCoverageType)
        ''' <summary>
        ''' "NCIUATypes", declared two lines below, is written before this list: C (0x43) is below a
        ''' (0x61), so it is the first N element on the wire. "NamedInsuredsBusinessTypes" precedes
        ''' "NavigationalLimitTypes" because m is below v.
        ''' </summary>
        <DataMember(Name:="NamedInsuredsBusinessTypes")>
        Private m_NamedInsuredsBusinessTypes As New InsCollection(Of NamedInsuredsBusinessType)
        <DataMember(Name:="NavigationalLimitTypes")>
        Private m_NavigationalLimitTypes As New InsCollection(Of NavigationalLimitType)
        <DataMember(Name:="NCIUATypes")>
        Private m_NCIUATypes As New InsCollection(Of NCIUAType)
        ''' <summary>
        ''' "No" lies between "Na" and "Nu", so this list follows the named-insured and navigational
        ''' lists and precedes every "Number" list.
        ''' </summary>
        <DataMember(Name:="NonBoundErrors")>
        Private m_NonBoundErrors As New InsCollection(Of NonBoundError)
        <DataMember(Name:="NumberInHouseholdTypes")>
        Private m_NumberInHouseholdTypes As New InsCollection(Of NumberInHouseholdType)
        <DataMember(Name:="NumberOfChimneysTypes")>
        Private m_NumberOfChimneysTypes As New InsCollection(Of NumberOfChimneysType)
        <DataMember(Name:="NumberOfDaysTypes")>
        Private m_NumberOfDaysTypes As New InsCollection(Of NumberOfDaysType)
        ''' <summary>
        ''' The doubled s in NumberOfFamiliess is part of the wire name. It has to stay for existing
        ''' payloads to map here, as with NumberOfLossess, NumberOfUnitss and StudentMiless.
        ''' </summary>
        <DataMember(Name:="NumberOfFamiliess")>
        Private m_NumberOfFamiliess As New InsCollection(Of NumberOfFamilies)
        <DataMember(Name:="NumberOfLossess")>
        Private m_NumberOfLossess As New InsCollection(Of NumberOfLosses)
        <DataMember(Name:="NumberOfPoolTablesTypes")>
        Private m_NumberOfPoolTablesTypes As New InsCollection(Of NumberOfPoolTablesType)
        <DataMember(Name:="NumberOfStoriesTypes")>
        Private m_NumberOfStoriesTypes As New InsCollection(Of NumberOfStoriesType)
        <DataMember(Name:="NumberOfUnitss")>
        Private m_NumberOfUnitss As New InsCollection(Of NumberOfUnits)
        ''' <summary>
        ''' After "Occupancy", C, S, T order the three occupancy lists; "OccupationTypes" follows
        ''' them because n is below t after "Occupa".
        ''' </summary>
        <DataMember(Name:="OccupancyCodes")>
        Private m_OccupancyCodes As New InsCollection(Of OccupancyCode)
        <DataMember(Name:="OccupancyStatuses")>
        Private m_OccupancyStatuses As New InsCollection(Of OccupancyStatus)
        <DataMember(Name:="OccupancyTypes")>
        Private m_OccupancyTypes As New InsCollection(Of OccupancyType)
        <DataMember(Name:="OccupationTypes")>
        Private m_OccupationTypes As New InsCollection(Of OccupationType)
        ''' <summary>
        ''' "Open" precedes "Oper", so the opening list is written before "OperationTypes"; that in
        ''' turn precedes the three operator lists because i is below o after "Operat".
        ''' </summary>
        <DataMember(Name:="OpeningProtectionTypes")>
        Private m_OpeningProtectionTypes As New InsCollection(Of OpeningProtectionType)
        <DataMember(Name:="OperationTypes")>
        Private m_OperationTypes As New InsCollection(Of OperationType)
        ''' <summary>
        ''' After "Operator", A, T, U order the age, type and use lists, matching the file.
        ''' </summary>
        <DataMember(Name:="OperatorAgeTypes")>
        Private m_OperatorAgeTypes As New InsCollection(Of OperatorAgeType)
        <DataMember(Name:="OperatorTypes")>
        Private m_OperatorTypes As New InsCollection(Of OperatorType)
        <DataMember(Name:="OperatorUseTypes")>
        Private m_OperatorUseTypes As New InsCollection(Of OperatorUseType)
        ''' <summary>
        ''' "Or" sorts between "Op" and "Ot", so this list sits between the operator lists and the
        ''' "Other" lists.
        ''' </summary>
        <DataMember(Name:="OrdinaryPayrollTypes")>
        Private m_OrdinaryPayrollTypes As New InsCollection(Of OrdinaryPayrollType)
        ''' <summary>
        ''' Ordinal order writes the "Other" lists as "OtherCoveragesTypes",
        ''' "OtherInsuranceCarrierTypes", "OtherThanCollisionSubTypes", "OtherThanCollisionTypes":
        ''' C, I, T ascend, and S is below T after "OtherThanCollision". The file puts the sub-type
        ''' list before the insurance-carrier list, which has no effect.
        ''' </summary>
        <DataMember(Name:="OtherCoveragesTypes")>
        Private m_OtherCoveragesTypes As New InsCollection(Of OtherCoveragesType)
        <DataMember(Name:="OtherThanCollisionSubTypes")>
        Private m_OtherThanCollisionSubTypes As New InsCollection(Of OtherThanCollisionSubType)
        <DataMember(Name:="OtherInsuranceCarrierTypes")>
        Private m_OtherInsuranceCarrierTypes As New InsCollection(Of OtherInsuranceCarrierType)
        <DataMember(Name:="OtherThanCollisionTypes")>
        Private m_OtherThanCollisionTypes As New InsCollection(Of OtherThanCollisionType)
        ''' <summary>
        ''' "Ov" follows "Ot" and precedes "Ow", so this list lies between the "Other" lists and the
        ''' owner lists.
        ''' </summary>
        <DataMember(Name:="OverrideDepositPremiumReasonTypes")>
        Private m_OverrideDepositPremiumReasonTypes As New InsCollection(Of OverrideDepositPremiumReasonType)
        ''' <summary>
        ''' The wire name ends in Types, but the items are OwnerInformation.
        ''' </summary>
        <DataMember(Name:="OwnerInformationTypes")>
        Private m_OwnerInformationTypes As New InsCollection(Of OwnerInformation)
        <DataMember(Name:="OwnerTypes")>
        Private m_OwnerTypes As New InsCollection(Of OwnerType)
        ''' <summary>
        ''' The "PIP" lists declared further down are written before this one and before every P
        ''' name with a lower-case second letter, because I (0x49) is below a (0x61). The package
        ''' pair splits on M against T.
        ''' </summary>
        <DataMember(Name:="PackageModificationAssignmentTypes")>
        Private m_PackageModificationAssignmentTypes As New InsCollection(Of PackageModificationAssignmentType)
        <DataMember(Name:="PackageTypes")>
        Private m_PackageTypes As New InsCollection(Of PackageType)
        ''' <summary>
        ''' "Pas" follows "Pac", and "Pa" precedes "Pe", so this list falls between the package
        ''' lists and "PerformanceTypes".
        ''' </summary>
        <DataMember(Name:="PassengerLiabilityTypes")>
        Private m_PassengerLiabilityTypes As New InsCollection(Of PassengerLiabilityType)
        <DataMember(Name:="PerformanceTypes")>
        Private m_PerformanceTypes As New InsCollection(Of PerformanceType)
        ''' <summary>
        ''' The "Personal" lists sort by F, L, P after "Personal", and "PersonsInHouseholds" follows
        ''' all of them because a is below s after "Person". Within the rate lists,
        ''' "PersonalPropertyRateGradeTypes" precedes "PersonalPropertyRateGroupTypes" since a is
        ''' below o, and both precede "PersonalPropertyTypes" because R is below T.
        ''' </summary>
        <DataMember(Name:="PersonalFloaterTypes")>
        Private m_PersonalFloaterTypes As New InsCollection(Of PersonalFloaterType)
        <DataMember(Name:="PersonalLiabilityTypes")>
        Private m_PersonalLiabilityTypes As New InsCollection(Of PersonalLiabilityType)
        <DataMember(Name:="PersonalPropertyRateGradeTypes")>
        Private m_PersonalPropertyRateGradeTypes As New InsCollection(Of PersonalPropertyRateGradeType)
        <DataMember(Name:="PersonalPropertyRateGroupTypes")>
        Private m_PersonalPropertyRateGroupTypes As New InsCollection(Of PersonalPropertyRateGroupType)
        <DataMember(Name:="PersonalPropertyTypes")>
        Private m_PersonalPropertyTypes As New InsCollection(Of PersonalPropertyType)
        <DataMember(Name:="PersonsInHouseholds")>
        Private m_PersonsInHouseholds As New InsCollection(Of PersonsInHousehold)
        ''' <summary>
        ''' "Pi" follows "Pe", and "PilotCertificationTypes" precedes "PilotHistoryTypes" because C
        ''' is below H.
        ''' </summary>
        <DataMember(Name:="PilotCertificationTypes")>
        Private m_PilotCertificationTypes As New InsCollection(Of PilotCertificationType)
        <DataMember(Name:="PilotHistoryTypes")>
        Private m_PilotHistoryTypes As New InsCollection(Of PilotHistoryType)
        ''' <summary>
        ''' On the wire the PIP lists come first among all P names. Within them,
        ''' "PIPMedicalExpenseDeductibleOptions" is written before "PIPMedicalExpenseDeductibles",
        ''' since O (0x4F) is below s (0x73); "PIPTypes" and "PIPWorkLossPersons" follow because M,
        ''' T, W ascend.
        ''' </summary>
        <DataMember(Name:="PIPMedicalExpenseDeductibles")>
        Private m_PIPMedicalExpenseDeductibles As New InsCollection(Of PIPMedicalExpenseDeductible)
        <DataMember(Name:="PIPMedicalExpenseDeductibleOptions")>
        Private m_PIPMedicalExpenseDeductibleOptions As New InsCollection(Of PIPMedicalExpenseDeductibleOption)
        <DataMember(Name:="PIPTypes")>
        Private m_PIPTypes As New InsCollection(Of PIPType)
        <DataMember(Name:="PIPWorkLossPersons")>
        Private m_PIPWorkLossPersons As New InsCollection(Of PIPWorkLossPerson)
        ''' <summary>
        ''' The wire name PolicyAgencyFlagsCodes does not follow the item type PolicyAgencyFlag.
        ''' Only the Name is matched on the wire.
        ''' </summary>
        <DataMember(Name:="PolicyAgencyFlagsCodes")>
        Private m_PolicyAgencyFlagsCodes As New InsCollection(Of PolicyAgencyFlag)
        ''' <summary>
        ''' "PolicyAgencyFlagsCodes" precedes "PolicyAuditStatuses" because g is below u after
        ''' "PolicyA".
        ''' </summary>
        <DataMember(Name:="PolicyAuditStatuses")>
        Private m_PolicyAuditStatuses As New InsCollection(Of PolicyAuditStatus)
        <DataMember(Name:="PolicyExceptionTypes")>
        Private m_PolicyExceptionTypes As New InsCollection(Of PolicyExceptionType)
        <DataMember(Name:="PolicyModificationTypes")>
        Private m_PolicyModificationTypes As New InsCollection(Of PolicyModificationType)
        ''' <summary>
        ''' "PolicyTermUserTypes" is written before "PolicyTerms": after "PolicyTerm", U (0x55) is
        ''' below s (0x73).
        ''' </summary>
        <DataMember(Name:="PolicyTerms")>
        Private m_PolicyTerms As New InsCollection(Of PolicyTerm)
        <DataMember(Name:="PolicyTermUserTypes")>
        Private m_PolicyTermUserTypes As New InsCollection(Of PolicyTermUserType)
        ''' <summary>
        ''' The same rule writes "PolicyTypeCoverageCodeVersionLinks" before "PolicyTypes", since C
        ''' is below s; the term lists precede both because e is below y after "PolicyT".
        ''' </summary>
        <DataMember(Name:="PolicyTypes")>
        Private m_PolicyTypes As New InsCollection(Of PolicyType)
        <DataMember(Name:="PolicyTypeCoverageCodeVersionLinks")>
        Private m_PolicyTypeCoverageCodeVersionLinks As New InsCollection(Of PolicyTypeCoverageCodeVersionLink)
        ''' <summary>
        ''' "PolicyUnderwritingCodeClassificationTypeVersionLinks" is written before
        ''' "PolicyUnderwritingCodes": after "PolicyUnderwritingCode", C is below s.
        ''' </summary>
        <DataMember(Name:="PolicyUnderwritingCodes")>
        Private m_PolicyUnderwritingCodes As New InsCollection(Of PolicyUnderwritingCode)
        <DataMember(Name:="PolicyUnderwritingCodeClassificationTypeVersionLinks")>
        Private m_PolicyUnderwritingCodeClassificationTypeVersionLinks As New InsCollection(Of PolicyUnderwritingCodeClassificationTypeVersionLink)
        ''' <summary>
        ''' "Pow" follows "Pol", so the power lists come after every policy list; "PowerSupplyTypes"
        ''' precedes "PowerTypes" because S is below T.
        ''' </summary>
        <DataMember(Name:="PowerSupplyTypes")>
        Private m_PowerSupplyTypes As New InsCollection(Of PowerSupplyType)
        <DataMember(Name:="PowerTypes")>
        Private m_PowerTypes As New InsCollection(Of PowerType)
        ''' <summary>
        ''' The "Pre" names sort by their fourth letter and beyond: "Pred", "Pref", "Prem", "Prev";
        ''' "PremisesTypes" precedes "PremiumAdjustmentPeriodTypes" and "PremiumChargeTypes" because
        ''' s is below u after "Premi".
        ''' </summary>
        <DataMember(Name:="PredictiveScoreGroupTypes")>
        Private m_PredictiveScoreGroupTypes As New InsCollection(Of PredictiveScoreGroupType)
        <DataMember(Name:="PreferredPartners")>
        Private m_PreferredPartners As New InsCollection(Of PreferredPartner)
        <DataMember(Name:="PremisesTypes")>
        Private m_PremisesTypes As New InsCollection(Of PremisesType)
        <DataMember(Name:="PremiumAdjustmentPeriodTypes")>
        Private m_PremiumAdjustmentPeriodTypes As New InsCollection(Of PremiumAdjustmentPeriodType)
        <DataMember(Name:="PremiumChargeTypes")>
        Private m_PremiumChargeTypes As New InsCollection(Of PremiumChargeType)
        ''' <summary>
        ''' "PreviousEmploymentDurationTypes" precedes "PreviousInsurer" because E is below I, and
        ''' both follow the premium lists since m is below v.
        ''' </summary>
        <DataMember(Name:="PreviousEmploymentDurationTypes")>
        Private m_PreviousEmploymentDurationTypes As New InsCollection(Of PreviousEmploymentDurationType)
        ''' <summary>
        ''' The field is plural, but the wire name is the singular PreviousInsurer. The Name is what
        ''' existing payloads match on.
        ''' </summary>
        <DataMember(Name:="PreviousInsurer")>
        Private m_PreviousInsurers As New InsCollection(Of PreviousInsurer)
        ''' <summary>
        ''' "Pric", "Prim" and "Prio" ascend by c, m, o, so the price list, the primary-heating list
        ''' and then the four prior-carrier lists follow in file order; those four split on D, P, R,
        ''' T.
        ''' </summary>
        <DataMember(Name:="PriceNewTypes")>
        Private m_PriceNewTypes As New InsCollection(Of PriceNewType)
        <DataMember(Name:="PrimaryHeatingTypes")>
        Private m_PrimaryHeatingTypes As New InsCollection(Of PrimaryHeatingType)
        <DataMember(Name:="PriorCarrierDurationTypes")>
        Private m_PriorCarrierDurationTypes As New InsCollection(Of PriorCarrierDurationType)
        <DataMember(Name:="PriorCarrierPreviousInsurers")>
        Private m_PriorCarrierPreviousInsurers As New InsCollection(Of PriorCarrierPreviousInsurer)
        <DataMember(Name:="PriorCarrierRollovers")>
        Private m_PriorCarrierRollovers As New InsCollection(Of PriorCarrierRollover)
        <DataMember(Name:="PriorCarrierTypes")>
        Private m_PriorCarrierTypes As New InsCollection(Of PriorCarrierType)
        ''' <summary>
        ''' After "Pro", b, f, g, p, t ascend, so the problem, professional, program, property and
        ''' protection lists are written in groups in that order.
        ''' </summary>
        <DataMember(Name:="ProblemPolicyAccountReasons")>
        Private m_ProblemPolicyAccountReasons As New InsCollection(Of ProblemPolicyAccountReason)
        ''' <summary>
        ''' "ProfessionalLiabilityTypes" precedes "ProfessionalTypes" because L is below T.
        ''' </summary>
        <DataMember(Name:="ProfessionalLiabilityTypes")>
        Private m_ProfessionalLiabilityTypes As New InsCollection(Of ProfessionalLiabilityType)
        <DataMember(Name:="ProfessionalTypes")>
        Private m_ProfessionalTypes As New InsCollection(Of ProfessionalType)
        <DataMember(Name:="ProgramTypes")>
        Private m_ProgramTypes As New InsCollection(Of ProgramType)
        <DataMember(Name:="ProgramTypeCoverageCodeVersionIncludedLimits")>
        Private m_ProgramTypeCoverageCodeVersionIncludedLimits As New InsCollection(Of ProgramTypeCoverageCodeVersionIncludedLimit)
        <DataMember(Name:="ProgramTypeCoverageCodeVersionLimits")>
        Private m_ProgramTypeCoverageCodeVersionLimits As New InsCollection(Of ProgramTypeCoverageCodeVersionLimit)
        ''' <summary>
        ''' After "Property", C precedes I, and the inspection lists precede "PropertyInterestTypes"
        ''' because s is below t after "PropertyIn". The inspection lists sort as
        ''' "ConditionProblems", "ITVProblems", "VacantSales", "Vendors": C below I, both below V,
        ''' and a below e.
        ''' </summary>
        <DataMember(Name:="PropertyClassificationTypes")>
        Private m_PropertyClassificationTypes As New InsCollection(Of PropertyClassificationType)
        <DataMember(Name:="PropertyInspectionConditionProblems")>
        Private m_PropertyInspectionConditionProblems As New InsCollection(Of PropertyInspectionConditionProblem)
        ''' <summary>
        ''' The wire name capitalises "ITV", while the item type is PropertyInspectionItvProblem.
        ''' The Name, matched case-sensitively, is what payloads rely on, so its capitals must stay
        ''' as written.
        ''' </summary>
        <DataMember(Name:="PropertyInspectionITVProblems")>
        Private m_PropertyInspectionITVProblems As New InsCollection(Of PropertyInspectionItvProblem)
        <DataMember(Name:="PropertyInspectionVacantSales")>
        Private m_PropertyInspectionVacantSales As New InsCollection(Of PropertyInspectionVacantSale)
        <DataMember(Name:="PropertyInspectionVendors")>
        Private m_PropertyInspectionVendors As New InsCollection(Of PropertyInspectionVendor)
        <DataMember(Name:="PropertyInterestTypes")>
        Private m_PropertyInterestTypes As New InsCollection(Of PropertyInterestType)
        ''' <summary>
        ''' "ProtectionClasses" precedes all protective-device lists because o is below v after
        ''' "Protecti".
        ''' </summary>
        <DataMember(Name:="ProtectionClasses")>
        Private m_ProtectionClasses As New InsCollection(Of ProtectionClass)
        <DataMember(Name:="ProtectiveDeviceConnectionTypes")>
        Private m_ProtectiveDeviceConnectionTypes As New InsCollection(Of ProtectiveDeviceConnectionType)
        <DataMember(Name:="ProtectiveDeviceConstructionTypes")>
        Private m_ProtectiveDeviceConstructionTypes As New InsCollection(Of ProtectiveDeviceConstructionType)
        ''' <summary>
        ''' "ProtectiveDeviceTypeClassifications" is written before "ProtectiveDeviceTypes", since C
        ''' is below s after "ProtectiveDeviceType"; the connection and construction lists precede
        ''' both because C is below T, and split on n against s after "ProtectiveDeviceCon".
        ''' </summary>
        <DataMember(Name:="ProtectiveDeviceTypes")>
        Private m_ProtectiveDeviceTypes As New InsCollection(Of ProtectiveDeviceType)
        <DataMember(Name:="ProtectiveDeviceTypeClassifications")>
        Private m_ProtectiveDeviceTypeClassifications As New InsCollection(Of ProtectiveDeviceTypeClassification)
        ''' <summary>
        ''' "Pu" is the highest P prefix, so "PublicProtectionTypes" precedes only "PurchaseTypes"
        ''' among the P elements, b being below r.
        ''' </summary>
        <DataMember(Name:="PublicProtectionTypes")>
        Private m_PublicProtectionTypes As New InsCollection(Of PublicProtectionType)
        <DataMember(Name:="PurchaseTypes")>
        Private m_PurchaseTypes As New InsCollection(Of PurchaseType)
        ''' <summary>
        ''' "QuestionnaireRiskTypes" is the only Q list and therefore lies between "PurchaseTypes"
        ''' and the first R element on the wire.
        ''' </summary>
        <DataMember(Name:="QuestionnaireRiskTypes")>
        Private m_QuestionnaireRiskTypes As New InsCollection(Of QuestionnaireRiskType)
        ''' <summary>
        ''' "RVDeductibleTypes" and "RVWatercraftTypes", declared further down, are written before
        ''' this list: V (0x56) is upper-case and below a (0x61). "RadiusTypes" is the first R
        ''' element with a lower-case second letter.
        ''' </summary>
        <DataMember(Name:="RadiusTypes")>
        Private m_RadiusTypes As New InsCollection(Of RadiusType)
        <DataMember(Name:="RateInformationTypes")>
        Private m_RateInformationTypes As New InsCollection(Of RateInformationType)
        <DataMember(Name:="RateStatusTypes")>
        Private m_RateStatusTypes As New InsCollection(Of RateStatusType)
        ''' <summary>
        ''' After "Rating", C, P, T order the three rating lists, matching the file.
        ''' </summary>
        <DataMember(Name:="RatingConstructionProtectionCodeTypes")>
        Private m_RatingConstructionProtectionCodeTypes As New InsCollection(Of RatingConstructionProtectionCodeType)
        <DataMember(Name:="RatingProcedureTypes")>
        Private m_RatingProcedureTypes As New InsCollection(Of RatingProcedureType)
        <DataMember(Name:="RatingTypes")>
        Private m_RatingTypes As New InsCollection(Of RatingType)
        ''' <summary>
        ''' "Rec" precedes "Ref", so the recreational list is written before the three referral
        ''' lists; those sort as "ReferralApprovedBy", "ReferralReasonTypes", "ReferralTypes" by A,
        ''' R, T.
        ''' </summary>
        <DataMember(Name:="RecreationalVehicleTypes")>
        Private m_RecreationalVehicleTypes As New InsCollection(Of RecreationalVehicleType)
        ''' <summary>
        ''' These three referral lists are Protected, so derived classes can use them directly. This
        ''' one also has a singular wire name, ReferralApprovedBy, for a plural field, and that Name
        ''' must stay as it is.
        ''' </summary>
        <DataMember(Name:="ReferralApprovedBy")>
        Protected m_ReferralApprovedBys As New InsCollection(Of ReferralApprovedBy)
        <DataMember(Name:="ReferralReasonTypes")>
        Protected m_ReferralReasonTypes As New InsCollection(Of ReferralReasonType)
        <DataMember(Name:="ReferralTypes")>
        Protected m_ReferralTypes As New InsCollection(Of ReferralType)
        ''' <summary>
        ''' "RegisteredOwnerTypes" is written before "ReinstateFeeTypes", the reverse of the file,
        ''' because g is below i after "Re"; "RejectionPIPWorkLosses" follows both since i is below
        ''' j.
        ''' </summary>
        <DataMember(Name:="ReinstateFeeTypes")>
        Private m_ReinstateFeeTypes As New InsCollection(Of ReinstateFeeType)
        <DataMember(Name:="RegisteredOwnerTypes")>
        Private m_RegisteredOwnerTypes As New InsCollection(Of RegisteredOwnerType)
        <DataMember(Name:="RejectionPIPWorkLosses")>
        Private m_RejectionPIPWorkLosses As New InsCollection(Of RejectionPIPWorkLoss)
        ''' <summary>
        ''' "RelationshipTypes" is a prefix of "RelationshipTypes_es", so it is written first, and
        ''' "RelationshipTypes_es" precedes "RelationshipTypes_fr" because e is below f. Only this
        ''' first relationship list is created with New; the two that follow have no initializer, so
        ''' on a new instance they are Nothing until assigned.
        ''' </summary>
        <DataMember(Name:="RelationshipTypes")>
        Private m_RelationshipTypes As New InsCollection(Of RelationshipType)
        ''' <summary>
        ''' This list has the same item type as m_RelationshipTypes but is a separate field with its
        ''' own element name. The three relationship lists are filled, serialized and read
        ''' independently, so one can be Nothing or empty while another has items.
        ''' </summary>
        <DataMember(Name:="RelationshipTypes_es")>
        Private m_RelationshipTypes_es As InsCollection(Of RelationshipType)
        ''' <summary>
        ''' This is another separate list of the same item type. Its element name must stay distinct
        ''' from the other two, or two members would collide under one name in the contract.
        ''' </summary>
        <DataMember(Name:="RelationshipTypes_fr")>
        Private m_RelationshipTypes_fr As InsCollection(Of RelationshipType)
        ''' <summary>
        ''' Unlike the two relationship lists just above, this list and all those after it are
        ''' created empty. "Ren" follows "Rel", and "RentalFrequencyTypes" precedes
        ''' "RentedToOthersTypes" because a is below e after "Rent".
        ''' </summary>
        <DataMember(Name:="RentalFrequencyTypes")>
        Private m_RentalFrequencyTypes As New InsCollection(Of RentalFrequencyType)
        <DataMember(Name:="RentedToOthersTypes")>
        Private m_RentedToOthersTypes As New InsCollection(Of RentedToOthersType)
        ''' <summary>
        ''' "ReplacementValues" precedes the two report lists (l below o after "Rep"), which split
        ''' on A against i after "Report", the capital sorting first.
        ''' </summary>
        <DataMember(Name:="ReplacementValues")>
        Private m_ReplacementValues As New InsCollection(Of ReplacementValue)
        <DataMember(Name:="ReportAgencyTypes")>
        Private m_ReportAgencyTypes As New InsCollection(Of ReportAgencyType)
        <DataMember(Name:="ReportingPeriodTypes")>
        Private m_ReportingPeriodTypes As New InsCollection(Of ReportingPeriodType)
        ''' <summary>
        ''' "ResidenceInfoDetailTypes" precedes "ResidentialBusinessTypes" because c is below t
        ''' after "Residen"; "RestorationMonths" and "RestraintTypes" follow, splitting on o against
        ''' r after "Rest".
        ''' </summary>
        <DataMember(Name:="ResidenceInfoDetailTypes")>
        Private m_ResidenceInfoDetailTypes As New InsCollection(Of ResidenceInfoDetailType)
        <DataMember(Name:="ResidentialBusinessTypes")>
        Private m_ResidentialBusinessTypes As New InsCollection(Of ResidentialBusinessType)
        <DataMember(Name:="RestorationMonths")>
        Private m_RestorationMonths As New InsCollection(Of RestorationMonth)
        <DataMember(Name:="RestraintTypes")>
        Private m_RestraintTypes As New InsCollection(Of RestraintType)
        ''' <summary>
        ''' "Rew" follows "Res", and "Ri" follows "Re", so the rewrite list precedes the risk lists.
        ''' </summary>
        <DataMember(Name:="RewriteFeeTypes")>
        Private m_RewriteFeeTypes As New InsCollection(Of RewriteFeeType)
        ''' <summary>
        ''' After "Risk", C, G and T order these lists, and the grade pair splits on D against S.
        ''' </summary>
        <DataMember(Name:="RiskCharacteristicTypes")>
        Private m_RiskCharacteristicTypes As New InsCollection(Of RiskCharacteristicType)
        <DataMember(Name:="RiskGradeDefinitionTypes")>
        Private m_RiskGradeDefinitionTypes As New InsCollection(Of RiskGradeDefinitionType)
        <DataMember(Name:="RiskGradeSelectionTypes")>
        Private m_RiskGradeSelectionTypes As New InsCollection(Of RiskGradeSelectionType)
        <DataMember(Name:="RiskTypes")>
        Private m_RiskTypes As New InsCollection(Of RiskType)
        ''' <summary>
        ''' Ordinal order writes "RoofCoverTypes", the deck lists, "RoofShapeTypes", "RoofTypes",
        ''' "RoofWallConnectionTypes", and only then "RoofingMaterialTypes": its lower-case i
        ''' follows every capital that comes after "Roof".
        ''' </summary>
        <DataMember(Name:="RoofCoverTypes")>
        Private m_RoofCoverTypes As New InsCollection(Of RoofCoverType)
        ''' <summary>
        ''' "RoofDeckAttachmentTypes" is written before "RoofDeckAttachments" because T is below s
        ''' after "RoofDeckAttachment"; "RoofDeckConstructions" follows both since A is below C.
        ''' </summary>
        <DataMember(Name:="RoofDeckAttachments")>
        Private m_RoofDeckAttachments As New InsCollection(Of RoofDeckAttachment)
        <DataMember(Name:="RoofDeckAttachmentTypes")>
        Private m_RoofDeckAttachmentTypes As New InsCollection(Of RoofDeckAttachmentType)
        <DataMember(Name:="RoofDeckConstructions")>
        Private m_RoofDeckConstructions As New InsCollection(Of RoofDeckConstruction)
        <DataMember(Name:="RoofingMaterialTypes")>
        Private m_RoofingMaterialTypes As New InsCollection(Of RoofingMaterialType)
        <DataMember(Name:="RoofShapeTypes")>
        Private m_RoofShapeTypes As New InsCollection(Of RoofShapeType)
        <DataMember(Name:="RoofTypes")>
        Private m_RoofTypes As New InsCollection(Of RoofType)
        <DataMember(Name:="RoofWallConnectionTypes")>
        Private m_RoofWallConnectionTypes As New InsCollection(Of RoofWallConnectionType)
        ''' <summary>
        ''' Declared near the end of the R names, this list is the first R element written, followed
        ''' by "RVWatercraftTypes", D being below W.
        ''' </summary>
        <DataMember(Name:="RVDeductibleTypes")>
        Private m_RVDeductibleTypes As New InsCollection(Of RVDeductibleType)
        <DataMember(Name:="RVWatercraftTypes")>
        Private m_RVWatercraftTypes As New InsCollection(Of RVWatercraftType)
        <DataMember(Name:="ScheduledItemsCategories")>
        Private m_ScheduledItemsCategories As New InsCollection(Of ScheduledItemsCategory)
        <DataMember(Name:="ScheduledItemsCombos")>
        Private m_ScheduledItemsCombos As New InsCollection(Of ScheduledItemsCombo)
        ''' <summary>
        ''' "ScheduledItemsCategories" precedes "ScheduledItemsCombos" because a is below o after
        ''' "ScheduledItemsC", and both precede "ScheduledItemsTypes".
        ''' </summary>
        <DataMember(Name:="ScheduledItemsTypes")>
        Private m_ScheduledItemsTypes As New InsCollection(Of ScheduledItemsType)
        <DataMember(Name:="ScheduledRatingTypes")>
        Private m_ScheduledRatingTypes As New InsCollection(Of ScheduledRatingType)
        ''' <summary>
        ''' "ScheduledRatingReasonTypes" is written before "ScheduledRatingTypes", the reverse of
        ''' the file, since R is below T after "ScheduledRating".
        ''' </summary>
        <DataMember(Name:="ScheduledRatingReasonTypes")>
        Private m_ScheduledRatingReasonTypes As New InsCollection(Of ScheduledRatingReasonType)
        ''' <summary>
        ''' "Sea" precedes "Sec", and within "SecondaryClass" T precedes U; "SecondaryHeatingTypes"
        ''' follows the class lists since C is below H, and "SecuredCommunityTypes" follows because
        ''' o is below u after "Sec".
        ''' </summary>
        <DataMember(Name:="SeatingCapacityTypes")>
        Private m_SeatingCapacityTypes As New InsCollection(Of SeatingCapacityType)
        <DataMember(Name:="SecondaryClassTypes")>
        Private m_SecondaryClassTypes As New InsCollection(Of SecondaryClassType)
        <DataMember(Name:="SecondaryClassUsageTypes")>
        Private m_SecondaryClassUsageTypes As New InsCollection(Of SecondaryClassUsageType)
        <DataMember(Name:="SecondaryHeatingTypes")>
        Private m_SecondaryHeatingTypes As New InsCollection(Of SecondaryHeatingType)
        <DataMember(Name:="SecuredCommunityTypes")>
        Private m_SecuredCommunityTypes As New InsCollection(Of SecuredCommunityType)
        ''' <summary>
        ''' "Sh", "Si", "Sn", "Sp", "St", "Su" and "Sw" then order the remaining S lists, with
        ''' "StabilityTypes" placed by its own letters among the "St" names.
        ''' </summary>
        <DataMember(Name:="ShutterTypes")>
        Private m_ShutterTypes As New InsCollection(Of ShutterType)
        <DataMember(Name:="SizeTypes")>
        Private m_SizeTypes As New InsCollection(Of SizeType)
        ''' <summary>
        ''' "SnowballErrors" precedes "SnowplowOperationsTypes" because b is below p after "Snow".
        ''' </summary>
        <DataMember(Name:="SnowballErrors")>
        Private m_SnowballErrors As New InsCollection(Of SnowballError)
        <DataMember(Name:="SnowplowOperationsTypes")>
        Private m_SnowplowOperationsTypes As New InsCollection(Of SnowplowOperationsType)
        ''' <summary>
        ''' After "Sp", "Spa" precedes "Spe" and "Spr"; the "Speci" names order as
        ''' "SpecialClassCodeTypes", "SpeciesTypes", "SpecifiedPerilsTypes", by a, e, f.
        ''' </summary>
        <DataMember(Name:="SpaceHeaterTypes")>
        Private m_SpaceHeaterTypes As New InsCollection(Of SpaceHeaterType)
        <DataMember(Name:="SpecialClassCodeTypes")>
        Private m_SpecialClassCodeTypes As New InsCollection(Of SpecialClassCodeType)
        <DataMember(Name:="SpeciesTypes")>
        Private m_SpeciesTypes As New InsCollection(Of SpeciesType)
        <DataMember(Name:="SpecifiedPerilsTypes")>
        Private m_SpecifiedPerilsTypes As New InsCollection(Of SpecifiedPerilsType)
        <DataMember(Name:="SprinklerTypes")>
        Private m_SprinklerTypes As New InsCollection(Of SprinklerType)
        ''' <summary>
        ''' Although declared among the "Sp" and "St" names, "SR22Types" is the first S element
        ''' written, because R (0x52) is below every lower-case second letter;
        ''' "SR50FilingRequiredTypes" follows it since the digit 2 is below 5.
        ''' </summary>
        <DataMember(Name:="SR22Types")>
        Private m_SR22Types As New InsCollection(Of SR22Type)
        <DataMember(Name:="SR50FilingRequiredTypes")>
        Private m_SR50FilingRequiredTypes As New InsCollection(Of SR50FilingRequiredType)
        ''' <summary>
        ''' The "St" names order as "StabilityTypes", "StateActTypes", "SteelTypes", the storage
        ''' lists, "StormShutterTypes", the structure lists and the student lists: b is below t
        ''' after "Sta", and a, e, o, r, u ascend in the third letter.
        ''' </summary>
        <DataMember(Name:="StateActTypes")>
        Private m_StateActTypes As New InsCollection(Of StateActType)
        <DataMember(Name:="SteelTypes")>
        Private m_SteelTypes As New InsCollection(Of SteelType)
        ''' <summary>
        ''' "StorageContainerTypes" precedes "StorageTypes" (C before T), and both precede
        ''' "StormShutterTypes" because a is below m after "Stor".
        ''' </summary>
        <DataMember(Name:="StorageContainerTypes")>
        Private m_StorageContainerTypes As New InsCollection(Of StorageContainerType)
        <DataMember(Name:="StorageTypes")>
        Private m_StorageTypes As New InsCollection(Of StorageType)
        <DataMember(Name:="StormShutterTypes")>
        Private m_StormShutterTypes As New InsCollection(Of StormShutterType)
        ''' <summary>
        ''' "StructureTypes" precedes "StructureUsages" (T before U).
        ''' </summary>
        <DataMember(Name:="StructureTypes")>
        Private m_StructureTypes As New InsCollection(Of StructureType)
        <DataMember(Name:="StructureUsages")>
        Private m_StructureUsages As New InsCollection(Of StructureUsage)
        ''' <summary>
        ''' The doubled s in StudentMiless is part of the wire name and has to stay for existing
        ''' payloads to map here.
        ''' </summary>
        <DataMember(Name:="StudentMiless")>
        Private m_StudentMiless As New InsCollection(Of StudentMiles)
        ''' <summary>
        ''' "StudentMiless" precedes "StudentTypes" because M is below T.
        ''' </summary>
        <DataMember(Name:="StudentTypes")>
        Private m_StudentTypes As New InsCollection(Of StudentType)
        ''' <summary>
        ''' This declaration sits out of alphabetical order among the S names. The order has no
        ''' effect, because the serializer orders members by Name, not by position in the file.
        ''' </summary>
        <DataMember(Name:="StabilityTypes")>
        Private m_StabilityTypes As New InsCollection(Of StabilityType)
        ''' <summary>
        ''' "SubLineCodeTypes" precedes "SubTypeTypes" (L before T), and "Sub" precedes "Sup" and
        ''' "Sw", so the superior-risk and swimming-pool lists close the S names.
        ''' </summary>
        <DataMember(Name:="SubLineCodeTypes")>
        Private m_SubLineCodeTypes As New InsCollection(Of SubLineCodeType)
        <DataMember(Name:="SubTypeTypes")>
        Private m_SubTypeTypes As New InsCollection(Of SubTypeType)
        <DataMember(Name:="SuperiorRiskTypes")>
        Private m_SuperiorRiskTypes As New InsCollection(Of SuperiorRiskType)
        <DataMember(Name:="SwimmingPoolLocationTypes")>
        Private m_SwimmingPoolLocationTypes As New InsCollection(Of SwimmingPoolLocationType)
        ''' <summary>
        ''' Declared first among the T lists, "TransactionReasons" is written near their end:
        ''' ordinal order gives "Te", "Th", "Ti", "To", "Tr", "Ty", and among the "Tra" names
        ''' "TrailerTypes" precedes it (i below n) while "TransportTypes" follows it (a below p
        ''' after "Trans").
        ''' </summary>
        <DataMember(Name:="TransactionReasons")>
        Private m_TransactionReasons As New InsCollection(Of TransactionReason)
        ''' <summary>
        ''' The territory lists sort by E, G, T after "Territory" and are the first T elements
        ''' written.
        ''' </summary>
        <DataMember(Name:="TerritoryExposures")>
        Private m_TerritoryExposures As New InsCollection(Of TerritoryExposure)
        <DataMember(Name:="TerritoryGroups")>
        Private m_TerritoryGroups As New InsCollection(Of TerritoryGroup)
        <DataMember(Name:="TerritoryTypes")>
        Private m_TerritoryTypes As New InsCollection(Of TerritoryType)
        ''' <summary>
        ''' After "Theft", I, L, R order the theft lists; "TheftLiabilityLimits" precedes
        ''' "TheftLimitTypes" because a is below m after "TheftLi". "ThirdPartyDesigneeTypes"
        ''' follows them since e is below i after "Th".
        ''' </summary>
        <DataMember(Name:="TheftInstallationTypes")>
        Private m_TheftInstallationTypes As New InsCollection(Of TheftInstallationType)
        <DataMember(Name:="TheftLiabilityLimits")>
        Private m_TheftLiabilityLimits As New InsCollection(Of TheftLiabilityLimit)
        <DataMember(Name:="TheftLimitTypes")>
        Private m_TheftLimitTypes As New InsCollection(Of TheftLimitType)
        <DataMember(Name:="TheftRates")>
        Private m_TheftRates As New InsCollection(Of TheftRate)
        <DataMember(Name:="ThirdPartyDesigneeTypes")>
        Private m_ThirdPartyDesigneeTypes As New InsCollection(Of ThirdPartyDesigneeType)
        ''' <summary>
        ''' "TierTypes" precedes "TimePeriodTypes" because e is below m, and "To" follows "Ti", so
        ''' "TortTypes" and "TownshipCodeTypes" come next, splitting on r against w.
        ''' </summary>
        <DataMember(Name:="TierTypes")>
        Private m_TierTypes As New InsCollection(Of TierType)
        <DataMember(Name:="TimePeriodTypes")>
        Private m_TimePeriodTypes As New InsCollection(Of TimePeriodType)
        <DataMember(Name:="TortTypes")>
        Private m_TortTypes As New InsCollection(Of TortType)
        <DataMember(Name:="TownshipCodeTypes")>
        Private m_TownshipCodeTypes As New InsCollection(Of TownshipCodeType)
        <DataMember(Name:="TrailerTypes")>
        Private m_TrailerTypes As New InsCollection(Of TrailerType)
        <DataMember(Name:="TransportTypes")>
        Private m_TransportTypes As New InsCollection(Of TransportType)
        ''' <summary>
        ''' "Ty" is the highest T prefix, so "TypeOfLosses" and then "TypeOfStorageTypes" (L before
        ''' S) are the last T elements.
        ''' </summary>
        <DataMember(Name:="TypeOfLosses")>
        Private m_TypeOfLosses As New InsCollection(Of TypeOfLoss)
        <DataMember(Name:="TypeOfStorageTypes")>
        Private m_TypeOfStorageTypes As New InsCollection(Of TypeOfStorageType)
        ''' <summary>
        ''' Among the U lists ordinal order gives "ULClassificationTypes", "USCitizenTypes",
        ''' "UnderwritingTabControlTypes", "UnitFloorTypes", "UsageTypes", "UseCodeTypes": the two
        ''' upper-case second letters come first, L before S, then n before s, "Und" before "Uni",
        ''' and "Usa" before "Use". The file declares the two "Us" lists before the "Un" lists,
        ''' which has no effect.
        ''' </summary>
        <DataMember(Name:="ULClassificationTypes")>
        Private m_ULClassificationTypes As New InsCollection(Of ULClassificationType)
        <DataMember(Name:="USCitizenTypes")>
        Private m_USCitizenTypes As New InsCollection(Of USCitizenType)
        <DataMember(Name:="UsageTypes")>
        Private m_UsageTypes As New InsCollection(Of UsageType)
        <DataMember(Name:="UseCodeTypes")>
        Private m_UseCodeTypes As New InsCollection(Of UseCodeType)
        <DataMember(Name:="UnderwritingTabControlTypes")>
        Private m_UnderwritingTabControlTypes As New InsCollection(Of UnderwritingTabControlType)
        <DataMember(Name:="UnitFloorTypes")>
        Private m_UnitFloorTypes As New InsCollection(Of UnitFloorType)
        ''' <summary>
        ''' "VMMTypes", declared further down, is the first V element written, since M (0x4D) is
        ''' below a (0x61). "ValuationMethodTypes" then precedes "ValueCodeTypes" because a is below
        ''' e after "Valu", and "VaultDoorTypes" follows since l is below u.
        ''' </summary>
        <DataMember(Name:="ValuationMethodTypes")>
        Private m_ValuationMethodTypes As New InsCollection(Of ValuationMethodType)
        <DataMember(Name:="ValueCodeTypes")>
        Private m_ValueCodeTypes As New InsCollection(Of ValueCodeType)
        <DataMember(Name:="VaultDoorTypes")>
        Private m_VaultDoorTypes As New InsCollection(Of VaultDoorType)
        ''' <summary>
        ''' After "Vehicle", A, I, N, R, T, U, V order the vehicle lists, matching the file;
        ''' "VehicleTitleStatusTypes" precedes "VehicleTypes" because i is below y.
        ''' </summary>
        <DataMember(Name:="VehicleAnnualMilesTypes")>
        Private m_VehicleAnnualMilesTypes As New InsCollection(Of VehicleAnnualMilesType)
        <DataMember(Name:="VehicleInfoLookupTypes")>
        Private m_VehicleInfoLookupTypes As New InsCollection(Of VehicleInfoLookupType)
        <DataMember(Name:="VehicleNonownedCodes")>
        Private m_VehicleNonownedCodes As New InsCollection(Of VehicleNonownedCode)
        <DataMember(Name:="VehicleRatingTypes")>
        Private m_VehicleRatingTypes As New InsCollection(Of VehicleRatingType)
        <DataMember(Name:="VehicleTitleStatusTypes")>
        Private m_VehicleTitleStatusTypes As New InsCollection(Of VehicleTitleStatusType)
        <DataMember(Name:="VehicleTypes")>
        Private m_VehicleTypes As New InsCollection(Of VehicleType)
        <DataMember(Name:="VehicleUseTypes")>
        Private m_VehicleUseTypes As New InsCollection(Of VehicleUseType)
        <DataMember(Name:="VehicleValueTypes")>
        Private m_VehicleValueTypes As New InsCollection(Of VehicleValueType)
        ''' <summary>
        ''' The scalar "VersionId" member is written between the vehicle lists and this list: "Veh"
        ''' precedes "Ver" (h below r), and "Ve" precedes "Vi". After "Violation", "ClassTypes"
        ''' precedes "CodeTypes" (l below o), "CodeTypes" precedes "ConvictionTypes" (d below n),
        ''' and "Sources" is last.
        ''' </summary>
        <DataMember(Name:="ViolationClassTypes")>
        Private m_ViolationClassTypes As New InsCollection(Of ViolationClassType)
        <DataMember(Name:="ViolationCodeTypes")>
        Private m_ViolationCodeTypes As New InsCollection(Of ViolationCodeType)
        <DataMember(Name:="ViolationConvictionTypes")>
        Private m_ViolationConvictionTypes As New InsCollection(Of ViolationConvictionType)
        <DataMember(Name:="ViolationSources")>
        Private m_ViolationSources As New InsCollection(Of ViolationSource)
        ''' <summary>
        ''' The position of this declaration has no effect on the wire; "VMMTypes" is written before
        ''' every other V member, including "VersionId".
        ''' </summary>
        <DataMember(Name:="VMMTypes")>
        Private m_VMMTypes As New InsCollection(Of VMMType)
        ''' <summary>
        ''' "WaitingPeriodTypes" precedes "WaiveVehicleInspectionReasons" because t is below v after
        ''' "Wai"; the wall, warehouse and watchman lists follow since i is below l, r and t.
        ''' </summary>
        <DataMember(Name:="WaitingPeriodTypes")>
        Private m_WaitingPeriodTypes As New InsCollection(Of WaitingPeriodType)
        <DataMember(Name:="WaiveVehicleInspectionReasons")>
        Private m_WaiveVehicleInspectionReasons As New InsCollection(Of WaiveVehicleInspectionReason)
        <DataMember(Name:="WallMaterialTypes")>
        Private m_WallMaterialTypes As New InsCollection(Of WallMaterialType)
        ''' <summary>
        ''' The warehouse pair splits on C against P; "WatchmanServiceTypes" follows because r is
        ''' below t after "Wa", and precedes the "Water" names since c is below e.
        ''' </summary>
        <DataMember(Name:="WarehouseConstructionTypes")>
        Private m_WarehouseConstructionTypes As New InsCollection(Of WarehouseConstructionType)
        <DataMember(Name:="WarehouseProtectionClassTypes")>
        Private m_WarehouseProtectionClassTypes As New InsCollection(Of WarehouseProtectionClassType)
        <DataMember(Name:="WatchmanServiceTypes")>
        Private m_WatchmanServiceTypes As New InsCollection(Of WatchmanServiceType)
        ''' <summary>
        ''' After "Water", the capitals D and S put "WaterDamageLimitTypes" and "WaterSupplyTypes"
        ''' before every "Watercraft" name, whose lower-case c sorts above them.
        ''' </summary>
        <DataMember(Name:="WaterDamageLimitTypes")>
        Private m_WaterDamageLimitTypes As New InsCollection(Of WaterDamageLimitType)
        <DataMember(Name:="WaterSupplyTypes")>
        Private m_WaterSupplyTypes As New InsCollection(Of WaterSupplyType)
        <DataMember(Name:="WatercraftHullTypes")>
        Private m_WatercraftHullTypes As New InsCollection(Of WatercraftHullType)
        <DataMember(Name:="WatercraftHullMaterialTypes")>
        Private m_WatercraftHullMaterialTypes As New InsCollection(Of WatercraftHullMaterialType)
        <DataMember(Name:="WatercraftHullDesignTypes")>
        Private m_WatercraftHullDesignTypes As New InsCollection(Of WatercraftHullDesignType)
        <DataMember(Name:="WatercraftHullFuelTankTypes")>
        Private m_WatercraftHullFuelTankTypes As New InsCollection(Of WatercraftHullFuelTankType)
        <DataMember(Name:="WatercraftHullClassITypes")>
        Private m_WatercraftHullClassITypes As New InsCollection(Of WatercraftHullClassIType)
        <DataMember(Name:="WatercraftHullClassIITypes")>
        Private m_WatercraftHullClassIITypes As New InsCollection(Of WatercraftHullClassIIType)
        ''' <summary>
        ''' The "WatercraftHull" names precede "WatercraftTypes" and "WatercraftUseTypes" because H
        ''' is below T and U, and those two split on T against U.
        ''' </summary>
        <DataMember(Name:="WatercraftTypes")>
        Private m_WatercraftTypes As New InsCollection(Of WatercraftType)
        <DataMember(Name:="WatercraftUseTypes")>
        Private m_WatercraftUseTypes As New InsCollection(Of WatercraftUseType)
        ''' <summary>
        ''' The "Wind" lists are written as "WindBorneDebrisTypes", "WindClassTypes",
        ''' "WindPoolTypes", "WindProtectiveDevicesTypes", "WindResistiveTypes", the two "WindStorm"
        ''' lists, and then "WindowProtections" after all of them, because its lower-case o follows
        ''' every capital after "Wind".
        ''' </summary>
        <DataMember(Name:="WindBorneDebrisTypes")>
        Private m_WindBorneDebrisTypes As New InsCollection(Of WindBorneDebrisType)
        <DataMember(Name:="WindClassTypes")>
        Private m_WindClassTypes As New InsCollection(Of WindClassType)
        <DataMember(Name:="WindPoolTypes")>
        Private m_WindPoolTypes As New InsCollection(Of WindPoolType)
        ''' <summary>
        ''' "WindPoolTypes" precedes "WindProtectiveDevicesTypes" because o is below r after
        ''' "WindP".
        ''' </summary>
        <DataMember(Name:="WindProtectiveDevicesTypes")>
        Private m_WindProtectiveDevicesTypes As New InsCollection(Of WindProtectiveDevicesType)
        ''' <summary>
        ''' Declared here, this list is nevertheless written after both "WindStorm" lists, so it is
        ''' the last of the wind group on the wire.
        ''' </summary>
        <DataMember(Name:="WindowProtections")>
        Private m_WindowProtections As New InsCollection(Of WindowProtection)
        <DataMember(Name:="WindResistiveTypes")>
        Private m_WindResistiveTypes As New InsCollection(Of WindResistiveType)
        ''' <summary>
        ''' "WindStormConstructionTypes" precedes "WindStormCoverageTypes" because n is below v
        ''' after "WindStormCo".
        ''' </summary>
        <DataMember(Name:="WindStormConstructionTypes")>
        Private m_WindStormConstructionTypes As New InsCollection(Of WindStormConstructionType)
        <DataMember(Name:="WindStormCoverageTypes")>
        Private m_WindStormCoverageTypes As New InsCollection(Of WindStormCoverageType)
        ''' <summary>
        ''' "Wo" follows "Wi", so "WoodStoveTypes" and then "WorkLossExclusions" (o below r) are the
        ''' last W elements.
        ''' </summary>
        <DataMember(Name:="WoodStoveTypes")>
        Private m_WoodStoveTypes As New InsCollection(Of WoodStoveType)
        <DataMember(Name:="WorkLossExclusions")>
        Private m_WorkLossExclusions As New InsCollection(Of WorkLossExclusion)
        ''' <summary>
        ''' "YearTypes" is the only Y list and "ZoneTypes" the only Z list, so these two are the
        ''' last members this class writes, in that order.
        ''' </summary>
        <DataMember(Name:="YearTypes")>
        Private m_YearTypes As New InsCollection(Of YearType)
        ''' <summary>
        ''' This is the last list member. A new list needs its own DataMember with a Name not used
        ''' by any other member in the contract. Existing Names must be left unchanged so that
        ''' cached data and other tiers still load.
        ''' </summary>
        <DataMember(Name:="ZoneTypes")>
        Private m_ZoneTypes As New InsCollection(Of ZoneType)

#End Region

    End Class

End Namespace
