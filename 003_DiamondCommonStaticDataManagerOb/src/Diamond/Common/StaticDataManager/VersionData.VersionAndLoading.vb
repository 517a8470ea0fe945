' Loads one version's static lookup tables out of a DataSet and exposes each table as a
' collection, with a lookup by id for many of them. The LoadData override hands the same DataSet
' to four loaders in a fixed order, split by the first letter of the table name. Each loader calls
' the generic LoadData(Of T) once per table, giving it the table name and the field that receives
' the rows. The descriptive properties (company, state, line of business, assemblies) do not hold
' values of their own: each one reads the Version item that SystemData returns for VersionId.
' SystemData must therefore be assigned before any of them is read.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager

  Partial Public Class VersionData
    Inherits DataObjectBase

    ''' <summary>
    ''' Fills every table range by calling the A–C, D–L, M–Q and R–Z loaders in that order. All four
    ''' read from the same sourceData. A table added to the data only reaches this object if the
    ''' loader for its letter range has a matching LoadData(Of T) call.
    ''' </summary>
    Protected Overrides Sub LoadData(sourceData As DataSet)
      LoadData_A_C(sourceData)
      LoadData_D_L(sourceData)
      LoadData_M_Q(sourceData)
      LoadData_R_Z(sourceData)
    End Sub

    ''' <summary>
    ''' The language overload passes language only to the R–Z loader. A call to this method reloads
    ''' nothing in the A–C, D–L or M–Q ranges.
    ''' </summary>
    Public Overloads Sub LoadData(sourceData As DataSet, language As String)
      LoadData_R_Z(sourceData, language)
    End Sub

    ''' <summary>
    ''' Adds no types of its own and returns the base class list as it is. Any type that must be
    ''' known for this class has to come from BaseGetKnownTypes.
    ''' </summary>
    Private Shared Function GetKnownTypes() As List(Of Type)
      Return BaseGetKnownTypes()
    End Function

    ''' <summary>
    ''' Resolves a table by its alias through TableAliases. A name with no entry returns Nothing
    ''' instead of throwing, so callers must check for Nothing. Whether "accidentfree" matches
    ''' "AccidentFree" depends on the comparer TableAliases was built with.
    ''' </summary>
    Public Function GetVersionDataTable(tableName As String) As InsCollection(Of Objects.StaticDataObjectBase)
      Dim items As InsCollection(Of Objects.StaticDataObjectBase) = Nothing
      ' ContainsKey is checked first because reading the indexer with a missing key would throw.
      If TableAliases.ContainsKey(tableName) Then
        items = TableAliases(tableName)
      End If
      Return items
    End Function

    ''' <summary>
    ''' Tests whether value is in list, but a Nothing or empty list counts as a match, meaning "no
    ''' restriction". Examples: value 5 with list {} gives True; with {1, 2} it gives False; with
    ''' {2, 5} it gives True once it reaches the second element.
    ''' </summary>
    Protected Function IsIntegerInArray(value As Integer, list As Integer()) As Boolean
      ' A Boolean starts as False, so if no element matches the loop leaves this False.
      Dim valueInArray As Boolean
      ' Nothing is handled before Length is read, because reading Length on Nothing would throw.
      If list Is Nothing Then
        valueInArray = True
      ElseIf list.Length = 0 Then
        valueInArray = True
      Else
        ' Exit For stops at the first match, so a duplicate later in the list changes nothing.
        For Each listValue In list
          If listValue = value Then
            valueInArray = True
            Exit For
          End If
        Next

      End If
      Return valueInArray
    End Function

    ''' <summary>
    ''' Entire SystemData object.
    ''' </summary>
    Public Property SystemData As SystemData
      Get
        ' Returns the stored reference. Version and every property that depends on it read through
        ' this value.
        Return m_SystemData
      End Get
      Set(value As SystemData)
        ' The setter only stores the value. Replacing SystemData changes what Version and the id
        ' properties return on their next read, with no reload.
        m_SystemData = value
      End Set
    End Property

    ''' <summary>
    ''' Version item.
    ''' </summary>
    Public ReadOnly Property Version As Objects.SystemData.Version
      Get
        ' Looks up the Version item by this object's VersionId on each read; no result is cached.
        ' If SystemData has not been set, this read throws a NullReferenceException.
        Return SystemData.Version(Me.VersionId)
      End Get
    End Property

    ''' <summary>
    ''' Reference to the Version whose StaticData is being populated.
    ''' </summary>
    Public ReadOnly Property VersionId() As Int32
      Get
        ' Nothing in this file writes m_VersionId; the property only reads it. Version uses it as
        ' its lookup key.
        Return m_VersionId
      End Get
    End Property

    ''' <summary>
    ''' BusinessObject assembly name with version.
    ''' </summary>
    Public ReadOnly Property BusinessObject() As String
      Get
        ' Reads through Version, so each access repeats the SystemData lookup and carries the same
        ' need for SystemData to be set.
        Return Version.BusinessObject
      End Get
    End Property

    ''' <summary>
    ''' RateObject assembly name with version.
    ''' </summary>
    Public ReadOnly Property RateObject() As String
      Get
        ' Does not read Version. It returns String.Empty for every version, unlike BusinessObject
        ' and CompanyDll.
        Return String.Empty
      End Get
    End Property

    ''' <summary>
    ''' CompanyDll assembly name with version.
    ''' </summary>
    Public ReadOnly Property CompanyDll() As String
      Get
        ' Passes through Version.CompanyDll, so it can only be read once SystemData holds an entry
        ' for VersionId.
        Return Version.CompanyDll
      End Get
    End Property

    ''' <summary>
    ''' Company
    ''' </summary>
    Public ReadOnly Property CompanyId() As Int32
      Get
        ' CompanyId, StateId, LobId and LobCategoryId each return the matching field of the
        ' current Version. Their values follow whatever SystemData holds, not any state kept by
        ' this object.
        Return Version.CompanyId
      End Get
    End Property


    ''' <summary>
    ''' State.
    ''' </summary>
    Public ReadOnly Property StateId() As Int32
      Get
        Return Version.StateId
      End Get
    End Property


    ''' <summary>
    ''' Lob.
    ''' </summary>
    Public ReadOnly Property LobId() As Int32
      Get
        Return Version.LobId
      End Get
    End Property


    ''' <summary>
    ''' LobCategory.
    ''' </summary>
    Public ReadOnly Property LobCategoryId() As Int32
      Get
        Return Version.LobCategoryId
      End Get
    End Property

#Region "A - C"

    ''' <summary>
    ''' Loads every table whose name begins with A through C. Each call names the object type, the
    ''' DataSet table to read and the field that receives the rows, and passes Nothing as the last
    ''' argument. To add a table, add a call here in alphabetical order along with its field and
    ''' accessor properties.
    ''' </summary>
    Protected Sub LoadData_A_C(sourceData As DataSet)

      ' For most calls the table name equals the type name. Where it does not, the string shown is
      ' the DataSet table that is read.
      LoadData(Of Objects.VersionData.AccidentFree)(sourceData, "AccidentFree", m_AccidentFrees, Nothing)
      LoadData(Of Objects.VersionData.AccidentSurchargeType)(sourceData, "AccidentSurchargeType", m_AccidentSurchargeTypes, Nothing)
      LoadData(Of Objects.VersionData.AccidentsViolationsCategory)(sourceData, "AccidentsViolationsCategory", m_AccidentsViolationsCategories, Nothing)
      LoadData(Of Objects.VersionData.AccidentsViolationsType)(sourceData, "AccidentsViolationsType", m_AccidentsViolationsTypes, Nothing)
      LoadData(Of Objects.VersionData.AccreditedBuilderType)(sourceData, "AccreditedBuilderType", m_AccreditedBuilderTypes, Nothing)
      LoadData(Of Objects.VersionData.AdditionalInsuredType)(sourceData, "AdditionalInsuredType", m_AdditionalInsuredTypes, Nothing)
      LoadData(Of Objects.VersionData.AdditionalInterestType)(sourceData, "AdditionalInterestType", m_AdditionalInterestTypes, Nothing)
      LoadData(Of Objects.VersionData.AdverseUnderwritingCode)(sourceData, "AdverseUnderwritingCode", m_AdverseUnderwritingCodes, Nothing)
      LoadData(Of Objects.VersionData.AggregateLiabilityIncrementType)(sourceData, "AggregateLiabilityIncrementType", m_AggregateLiabilityIncrementTypes, Nothing)
      LoadData(Of Objects.VersionData.AircraftUseType)(sourceData, "AircraftUseType", m_AircraftUseTypes, Nothing)
      LoadData(Of Objects.VersionData.AirportBusinessType)(sourceData, "AirportBusinessType", m_AirportBusinessTypes, Nothing)
      LoadData(Of Objects.VersionData.AirportCategoryType)(sourceData, "AirportCategoryType", m_AirportCategoryTypes, Nothing)
      LoadData(Of Objects.VersionData.AlarmGradeType)(sourceData, "AlarmGradeType", m_AlarmGradeTypes, Nothing)
      LoadData(Of Objects.VersionData.AnnualIncomeType)(sourceData, "AnnualIncomeType", m_AnnualIncomeTypes, Nothing)
      LoadData(Of Objects.VersionData.AnnualReceiptsType)(sourceData, "AnnualReceiptsType", m_AnnualReceiptsTypes, Nothing)
      LoadData(Of Objects.VersionData.AntiLockType)(sourceData, "AntiLockType", m_AntiLockTypes, Nothing)
      LoadData(Of Objects.VersionData.AntiTheftType)(sourceData, "AntiTheftType", m_AntiTheftTypes, Nothing)
      LoadData(Of Objects.VersionData.APlusClaimType)(sourceData, "APlusClaimType", m_APlusClaimTypes, Nothing)
      LoadData(Of Objects.VersionData.AppExcessRatesReason)(sourceData, "AppExcessRatesReason", m_AppExcessRatesReasons, Nothing)
      LoadData(Of Objects.VersionData.ApprovedFenceType)(sourceData, "ApprovedFenceType", m_ApprovedFenceTypes, Nothing)
      LoadData(Of Objects.VersionData.ArchitecturalStyleType)(sourceData, "ArchitecturalStyleType", m_ArchitecturalStyleTypes, Nothing)
      LoadData(Of Objects.VersionData.ASLType)(sourceData, "ASLType", m_ASLTypes, Nothing)
      LoadData(Of Objects.VersionData.AuditFrequencyType)(sourceData, "AuditFrequencyType", m_AuditFrequencyTypes, Nothing)
      LoadData(Of Objects.VersionData.AuditType)(sourceData, "AuditType", m_AuditTypes, Nothing)
      LoadData(Of Objects.VersionData.AutoCoverageType)(sourceData, "AutoCoverageType", m_AutoCoverageTypes, Nothing)
      LoadData(Of Objects.VersionData.AutomaticIncrease)(sourceData, "AutomaticIncrease", m_AutomaticIncreases, Nothing)
      LoadData(Of Objects.VersionData.AutomaticIncreasePercentType)(sourceData, "AutomaticIncreasePercentType", m_AutomaticIncreasePercentTypes, Nothing)
      LoadData(Of Objects.VersionData.AutoSymbolType)(sourceData, "AutoSymbolType", m_AutoSymbolTypes, Nothing)
      LoadData(Of Objects.VersionData.BasicGroupIIRateType)(sourceData, "BasicGroupIIRateType", m_BasicGroupIIRateTypes, Nothing)
      LoadData(Of Objects.VersionData.BasicGroupIISymbolType)(sourceData, "BasicGroupIISymbolType", m_BasicGroupIISymbolTypes, Nothing)
      LoadData(Of Objects.VersionData.BasicGroupIITerritoryType)(sourceData, "BasicGroupIITerritoryType", m_BasicGroupIITerritoryTypes, Nothing)
      LoadData(Of Objects.VersionData.BasisType)(sourceData, "BasisType", m_BasisTypes, Nothing)
      LoadData(Of Objects.VersionData.BCEGCode)(sourceData, "BCEGCode", m_BCEGCodes, Nothing)
      LoadData(Of Objects.VersionData.BCEGType)(sourceData, "BCEGType", m_BCEGTypes, Nothing)
      LoadData(Of Objects.VersionData.BillMethod)(sourceData, "BillMethod", m_BillMethods, Nothing)
      LoadData(Of Objects.VersionData.BillTo)(sourceData, "BillTo", m_BillTos, Nothing)
      LoadData(Of Objects.VersionData.BlanketRatingOptionType)(sourceData, "BlanketRatingOptionType", m_BlanketRatingOptionTypes, Nothing)
      LoadData(Of Objects.VersionData.BodyStyle)(sourceData, "BodyStyle", m_BodyStyles, Nothing)
      LoadData(Of Objects.VersionData.BodyType)(sourceData, "BodyType", m_BodyTypes, Nothing)
      LoadData(Of Objects.VersionData.BreedType)(sourceData, "BreedType", m_BreedTypes, Nothing)
      LoadData(Of Objects.VersionData.BuildingHeightType)(sourceData, "BuildingHeightType", m_BuildingHeightTypes, Nothing)
      LoadData(Of Objects.VersionData.BureauType)(sourceData, "BureauType", m_BureauTypes, Nothing)
      LoadData(Of Objects.VersionData.BurglaryAlarmSystemType)(sourceData, "BurglaryAlarmSystemType", m_BurglaryAlarmSystemTypes, Nothing)
      LoadData(Of Objects.VersionData.BurglaryRobberyProtectiveSafeguardType)(sourceData, "BurglaryRobberyProtectiveSafeguardType", m_BurglaryRobberyProtectiveSafeguardTypes, Nothing)
      LoadData(Of Objects.VersionData.BusinessIncomeType)(sourceData, "BusinessIncomeType", m_BusinessIncomeTypes, Nothing)
      LoadData(Of Objects.VersionData.BusinessPropertyLimit)(sourceData, "BusinessPropertyLimit", m_BusinessPropertyLimits, Nothing)
      LoadData(Of Objects.VersionData.BusinessPropertyType)(sourceData, "BusinessPropertyType", m_BusinessPropertyTypes, Nothing)
      LoadData(Of Objects.VersionData.BusinessPursuitType)(sourceData, "BusinessPursuitType", m_BusinessPursuitTypes, Nothing)
      LoadData(Of Objects.VersionData.BusinessType)(sourceData, "BusinessType", m_BusinessTypes, Nothing)
      LoadData(Of Objects.VersionData.BusinessUseCodeType)(sourceData, "BusinessUseCodeType", m_BusinessUseCodeTypes, Nothing)
      LoadData(Of Objects.VersionData.CatastropheExposureType)(sourceData, "CatastropheExposureType", m_CatastropheExposureTypes, Nothing)
      LoadData(Of Objects.VersionData.CauseOfLossType)(sourceData, "CauseOfLossType", m_CauseOfLossTypes, Nothing)
      LoadData(Of Objects.VersionData.CCType)(sourceData, "CCType", m_CCTypes, Nothing)
      LoadData(Of Objects.VersionData.CertificationType)(sourceData, "CertificationType", m_CertificationTypes, Nothing)
      LoadData(Of Objects.VersionData.ChecklistType)(sourceData, "ChecklistType", m_ChecklistTypes, Nothing)
      ' This call passes CityLimitsTypes(False), the value read through the property, instead of a
      ' backing field as its neighbours do.
      LoadData(Of Objects.VersionData.CityLimitsType)(sourceData, "CityLimitsType", CityLimitsTypes(False), Nothing)
      LoadData(Of Objects.VersionData.CivilAuthorityIncreasedCoveragePeriodType)(sourceData, "CivilAuthorityIncreasedCoveragePeriodType", m_CivilAuthorityIncreasedCoveragePeriodTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimantType)(sourceData, "ClaimantType", m_ClaimantTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimAppraisalInstruction)(sourceData, "ClaimAppraisalInstruction", m_ClaimAppraisalInstructions, Nothing)
      LoadData(Of Objects.VersionData.ClaimAppraisalStatus)(sourceData, "ClaimAppraisalStatus", m_ClaimAppraisalStatuses, Nothing)
      LoadData(Of Objects.VersionData.ClaimAppraisalType)(sourceData, "ClaimAppraisalType", m_ClaimAppraisalTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimBodyType)(sourceData, "ClaimBodyType", m_ClaimBodyTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimCloseIssueType)(sourceData, "ClaimCloseIssueType", m_ClaimCloseIssueTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimClueDisp)(sourceData, "ClaimClueDisp", m_ClaimClueDisps, Nothing)
      ' The table read is "ClaimConditionCategoryTypeVersion", not the type name. The rows go into
      ' m_ClaimConditionCategories.
      LoadData(Of Objects.VersionData.ClaimConditionCategoryType)(sourceData, "ClaimConditionCategoryTypeVersion", m_ClaimConditionCategories, Nothing)
      ' Also reads a table with a "Version" suffix, "ClaimConditionTypeVersion", and fills
      ' m_ClaimConditions.
      LoadData(Of Objects.VersionData.ClaimConditionType)(sourceData, "ClaimConditionTypeVersion", m_ClaimConditions, Nothing)
      LoadData(Of Objects.VersionData.ClaimDenialReason)(sourceData, "ClaimDenialReason", m_ClaimDenialReasons, Nothing)
      LoadData(Of Objects.VersionData.ClaimFault)(sourceData, "ClaimFault", m_ClaimFaults, Nothing)
      LoadData(Of Objects.VersionData.ClaimForms)(sourceData, "ClaimForms", m_ClaimForms, Nothing)
      LoadData(Of Objects.VersionData.ClaimLitigationBudgetPhase)(sourceData, "ClaimLitigationBudgetPhase", m_ClaimLitigationBudgetPhases, Nothing)
      LoadData(Of Objects.VersionData.ClaimLitigationBudgetTask)(sourceData, "ClaimLitigationBudgetTask", m_ClaimLitigationBudgetTasks, Nothing)
      LoadData(Of Objects.VersionData.ClaimLitigationSuitType)(sourceData, "ClaimLitigationSuitType", m_ClaimLitigationSuitTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimLossDescriptionType)(sourceData, "ClaimLossDescriptionType", m_ClaimLossDescriptionTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimLossIndicatorType)(sourceData, "ClaimLossIndicatorType", m_ClaimLossIndicatorTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimLossType)(sourceData, "ClaimLossType", m_ClaimLossTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimMotionSummaryJudgmentType)(sourceData, "ClaimMotionSummaryJudgmentType", m_ClaimMotionSummaryJudgmentTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimNegotiationContactType)(sourceData, "ClaimNegotiationContactType", m_ClaimNegotiationContactTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimNegotiationLitigationType)(sourceData, "ClaimNegotiationLitigationType", m_ClaimNegotiationLitigationTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimNotifyUwType)(sourceData, "ClaimNotifyUwType", m_ClaimNotifyUwTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimPIPNegotiationType)(sourceData, "ClaimPIPNegotiationType", m_ClaimPIPNegotiationTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimReasonType)(sourceData, "ClaimReasonType", m_ClaimReasonTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimReportedBy)(sourceData, "ClaimReportedBy", m_ClaimReportedBys, Nothing)
      LoadData(Of Objects.VersionData.ClaimReportedByMethod)(sourceData, "ClaimReportedByMethod", m_ClaimReportedByMethods, Nothing)
      LoadData(Of Objects.VersionData.ClaimSalvageType)(sourceData, "ClaimSalvageType", m_ClaimSalvageTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimSeverity)(sourceData, "ClaimSeverity", m_ClaimSeverities, Nothing)
      LoadData(Of Objects.VersionData.ClaimShellPolicyCoverageOption)(sourceData, "ClaimShellPolicyCoverageOption", m_ClaimShellPolicyCoverageOptions, Nothing)
      LoadData(Of Objects.VersionData.ClaimTrackingType)(sourceData, "ClaimTrackingType", m_ClaimTrackingTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimTransactionCategory)(sourceData, "ClaimTransactionCategory", m_ClaimTransactionCategories, Nothing)
      LoadData(Of Objects.VersionData.ClaimTransactionCategoryVersionType)(sourceData, "ClaimTransactionCategoryVersionType", m_ClaimTransactionCategoryVersionTypes, Nothing)
      LoadData(Of Objects.VersionData.ClaimTransactionTrackingCode)(sourceData, "ClaimTransactionTrackingCode", m_ClaimTransactionTrackingCodes, Nothing)
      LoadData(Of Objects.VersionData.ClaimWitnessIncidentRelationship)(sourceData, "ClaimWitnessIncidentRelationship", m_ClaimWitnessIncidentRelationships, Nothing)
      LoadData(Of Objects.VersionData.ClassificationType)(sourceData, "ClassificationType", m_ClassificationTypes, Nothing)
      LoadData(Of Objects.VersionData.ClassType)(sourceData, "ClassType", m_ClassTypes, Nothing)
      LoadData(Of Objects.VersionData.CoinsuranceType)(sourceData, "CoinsuranceType", m_CoinsuranceTypes, Nothing)
      LoadData(Of Objects.VersionData.CollisionType)(sourceData, "CollisionType", m_CollisionTypes, Nothing)
      LoadData(Of Objects.VersionData.CombinationLockType)(sourceData, "CombinationLockType", m_CombinationLockTypes, Nothing)
      LoadData(Of Objects.VersionData.CommercialOccupancyType)(sourceData, "CommercialOccupancyType", m_CommercialOccupancyTypes, Nothing)
      LoadData(Of Objects.VersionData.CommercialType)(sourceData, "CommercialType", m_CommercialTypes, Nothing)
      LoadData(Of Objects.VersionData.CommunicationSupplyType)(sourceData, "CommunicationSupplyType", m_CommunicationSupplyTypes, Nothing)
      LoadData(Of Objects.VersionData.CompanyType)(sourceData, "CompanyType", m_CompanyTypes, Nothing)
      LoadData(Of Objects.VersionData.CompletionType)(sourceData, "CompletionType", m_CompletionTypes, Nothing)
      LoadData(Of Objects.VersionData.ComputationMethodType)(sourceData, "ComputationMethodType", m_ComputationMethodTypes, Nothing)
      LoadData(Of Objects.VersionData.ConditionType)(sourceData, "ConditionType", m_ConditionTypes, Nothing)
      LoadData(Of Objects.VersionData.CondoRentalFrequencyType)(sourceData, "CondoRentalFrequencyType", m_CondoRentalFrequencyTypes, Nothing)
      LoadData(Of Objects.VersionData.CondoRentalManagedType)(sourceData, "CondoRentalManagedType", m_CondoRentalManagedTypes, Nothing)
      LoadData(Of Objects.VersionData.CondoRentedType)(sourceData, "CondoRentedType", m_CondoRentedTypes, Nothing)
      LoadData(Of Objects.VersionData.ConsentToRateType)(sourceData, "ConsentToRateType", m_ConsentToRateTypes, Nothing)
      LoadData(Of Objects.VersionData.ConstructionStyleType)(sourceData, "ConstructionStyleType", m_ConstructionStyleTypes, Nothing)
      LoadData(Of Objects.VersionData.ConstructionType)(sourceData, "ConstructionType", m_ConstructionTypes, Nothing)
      LoadData(Of Objects.VersionData.ContactReasonType)(sourceData, "ContactReasonType", m_ContactReasonTypes, Nothing)
      LoadData(Of Objects.VersionData.ConveyanceType)(sourceData, "ConveyanceType", m_ConveyanceTypes, Nothing)
      LoadData(Of Objects.VersionData.CoordinationOfBenefitsType)(sourceData, "CoordinationOfBenefitsType", m_CoordinationOfBenefitsTypes, Nothing)
      LoadData(Of Objects.VersionData.CourseType)(sourceData, "CourseType", m_CourseTypes, Nothing)
      LoadData(Of Objects.VersionData.CoverageBasisType)(sourceData, "CoverageBasisType", m_CoverageBasisTypes, Nothing)
      LoadData(Of Objects.VersionData.CoverageCode)(sourceData, "CoverageCode", m_CoverageCodes, Nothing)
      LoadData(Of Objects.VersionData.CoverageCodeCoverageTypeLink)(sourceData, "CoverageCodeCoverageTypeLink", m_CoverageCodeCoverageTypeLinks, Nothing)
      LoadData(Of Objects.VersionData.CoverageCodeVersionIncludedLimit)(sourceData, "CoverageCodeVersionIncludedLimit", m_CoverageCodeVersionIncludedLimits, Nothing)
      ' The type is CoverageCodeVersionUserType but the table read is "CoverageCodeUserType". A
      ' rename on either side must keep this string in step with the DataSet.
      LoadData(Of Objects.VersionData.CoverageCodeVersionUserType)(sourceData, "CoverageCodeUserType", m_CoverageCodeVersionUserType, Nothing)
      LoadData(Of Objects.VersionData.CoverageFormType)(sourceData, "CoverageFormType", m_CoverageFormTypes, Nothing)
      LoadData(Of Objects.VersionData.CoverageLimit)(sourceData, "CoverageLimit", m_CoverageLimits, Nothing)
      LoadData(Of Objects.VersionData.CoverageType)(sourceData, "CoverageType", m_CoverageTypes, Nothing)
      LoadData(Of Objects.VersionData.CreditFactorType)(sourceData, "CreditFactorType", m_CreditFactorTypes, Nothing)
      LoadData(Of Objects.VersionData.CreditScoreLookup)(sourceData, "CreditScoreLookup", m_CreditScoreLookups, Nothing)
      LoadData(Of Objects.VersionData.CreditScoreRequired)(sourceData, "CreditScoreRequired", m_CreditScoreRequireds, Nothing)
      ' Like CityLimitsType, this passes the value from the CTRBreakoutTypes(False) property
      ' instead of a field.
      LoadData(Of Objects.VersionData.CTRBreakoutType)(sourceData, "CTRBreakoutType", CTRBreakoutTypes(False), Nothing)
      LoadData(Of Objects.VersionData.CurrentResidenceType)(sourceData, "CurrentResidenceType", m_CurrentResidenceTypes, Nothing)

    End Sub

#Region "Accident Free"
    ''' <summary>
    ''' List of AccidentFrees for Version.
    ''' </summary>
    Public ReadOnly Property AccidentFrees(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AccidentFree)
      Get
        ' Returns the field that LoadData_A_C filled from the "AccidentFree" table.
        Return m_AccidentFrees
      End Get
    End Property
    Public ReadOnly Property AccidentFree(ByVal accidentFreeId As Integer) As Objects.VersionData.AccidentFree
      Get
        ' Finds one item with ItemByKey and a lambda that compares each item's AccidentFreeId with
        ' the argument. The lambda captures accidentFreeId, so each read builds a new predicate
        ' and searches again.
        Return AccidentFrees().ItemByKey(Function(x As Objects.VersionData.AccidentFree) x.AccidentFreeId = accidentFreeId)
      End Get
    End Property
#End Region

#Region "AccidentSurchargeType"
    ''' <summary>
    ''' List of AccidentSurchargeTypes for Version.
    ''' </summary>
    Public ReadOnly Property AccidentSurchargeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AccidentSurchargeType)
      Get
        ' Returns m_AccidentSurchargeTypes as filled from the "AccidentSurchargeType" table.
        Return m_AccidentSurchargeTypes
      End Get
    End Property


    Public ReadOnly Property AccidentSurchargeType(ByVal accidentSurchargeTypeId As Integer) As Objects.VersionData.AccidentSurchargeType
      Get
        ' Searches by AccidentSurchargeTypeId through the collection property, so it sees the same
        ' rows the list property returns.
        Return AccidentSurchargeTypes().ItemByKey(Function(x As Objects.VersionData.AccidentSurchargeType) x.AccidentSurchargeTypeId = accidentSurchargeTypeId)
      End Get

    End Property

#End Region

#Region "AccidentsViolationsCategory"
    ''' <summary>
    ''' List of AccidentsViolationsCategorys for Version.
    ''' </summary>
    Public ReadOnly Property AccidentsViolationsCategories(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AccidentsViolationsCategory)
      Get
        ' Returns m_AccidentsViolationsCategories as filled from the "AccidentsViolationsCategory"
        ' table.
        Return m_AccidentsViolationsCategories
      End Get
    End Property


    Public ReadOnly Property AccidentsViolationsCategory(ByVal accidentsViolationsCategoryId As Integer) As Objects.VersionData.AccidentsViolationsCategory
      Get
        ' Matches on AccidentsViolationsCategoryId with ItemByKey and the same captured-lambda
        ' pattern as the other single-item accessors.
        Return AccidentsViolationsCategories().ItemByKey(Function(x As Objects.VersionData.AccidentsViolationsCategory) x.AccidentsViolationsCategoryId = accidentsViolationsCategoryId)
      End Get
    End Property

#End Region

#Region "AccidentsViolationsType"
    ''' <summary>
    ''' List of AccidentsViolationsTypes for Version.
    ''' </summary>
    Public ReadOnly Property AccidentsViolationsTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AccidentsViolationsType)
      Get
        ' Returns m_AccidentsViolationsTypes as filled from the "AccidentsViolationsType" table.
        Return m_AccidentsViolationsTypes
      End Get
    End Property


    Public ReadOnly Property AccidentsViolationsType(ByVal accidentsViolationsTypeId As Integer) As Objects.VersionData.AccidentsViolationsType
      Get
        ' Looks up by AccidentsViolationsTypeId through AccidentsViolationsTypes() and searches
        ' again on every read.
        Return AccidentsViolationsTypes().ItemByKey(Function(x As Objects.VersionData.AccidentsViolationsType) x.AccidentsViolationsTypeId = accidentsViolationsTypeId)
      End Get
    End Property

#End Region

#Region "AccreditedBuilderType"
    ''' <summary>
    ''' List of AccreditedBuilderTypes for Version.
    ''' </summary>
    Public ReadOnly Property AccreditedBuilderTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AccreditedBuilderType)
      Get
        ' Returns m_AccreditedBuilderTypes as filled from the "AccreditedBuilderType" table.
        Return m_AccreditedBuilderTypes
      End Get
    End Property
    Public ReadOnly Property AccreditedBuilderType(ByVal accreditedBuilderTypeId As Integer) As Objects.VersionData.AccreditedBuilderType
      Get
        ' Matches AccreditedBuilderTypeId against the argument through ItemByKey on the list
        ' property.
        Return AccreditedBuilderTypes().ItemByKey(Function(x As Objects.VersionData.AccreditedBuilderType) x.AccreditedBuilderTypeId = accreditedBuilderTypeId)
      End Get
    End Property
#End Region

#Region "AdditionalInsuredType"
    ''' <summary>
    ''' List of AdditionalInsuredTypes for Version.
    ''' </summary>
    Public ReadOnly Property AdditionalInsuredTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AdditionalInsuredType)
      Get
        ' Returns m_AdditionalInsuredTypes as filled from the "AdditionalInsuredType" table.
        Return m_AdditionalInsuredTypes
      End Get
    End Property
    Public ReadOnly Property AdditionalInsuredType(ByVal additionalInsuredTypeId As Integer) As Objects.VersionData.AdditionalInsuredType
      Get
        ' Looks up by AdditionalInsuredTypeId with ItemByKey, the same way as the accessors above.
        Return AdditionalInsuredTypes().ItemByKey(Function(x As Objects.VersionData.AdditionalInsuredType) x.AdditionalInsuredTypeId = additionalInsuredTypeId)
      End Get
    End Property
#End Region

#Region "Additional Interest Type"
    ''' <summary>
    ''' List of AdditionalInterestTypes for Version.
    ''' </summary>
    Public ReadOnly Property AdditionalInterestTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.AdditionalInterestType)
      Get
        ' Returns m_AdditionalInterestTypes as filled from the "AdditionalInterestType" table by
        ' LoadData_A_C.
        Return m_AdditionalInterestTypes
      End Get
    End Property
#End Region

#End Region

#Region "D - L"

#End Region

#Region "M - Q"

#End Region
#Region "R - Z"

#End Region

  End Class

End Namespace
