' Read-only access to stored lookup collections (claim litigation, loss, negotiation, reporting,
' transaction, classification, coinsurance, collision, commercial and related types) on
' VersionData. The properties come in three kinds. A list property returns its m_ backing field. A
' single-item property calls that list property and uses ItemByKey with a predicate on the entry's
' id. A filter property passes a predicate to Filter on the list. The lookups and filters call
' methods on the backing collection, so that field must hold a collection before they are used. No
' other state is shared between the properties.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.StaticDataManager.Objects.VersionData
Imports System.Xml.Serialization
Imports Diamond.Common.Objects
Imports Newtonsoft.Json

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
    Inherits DataObjectBase

    ''' <summary>
    ''' The list properties in this file share this shape: an optional Boolean and a body that
    ''' returns the backing field. Because every parameter is optional, callers may write the name
    ''' with or without parentheses, as the lookups at 48 and 95 do. The Boolean parameter also
    ''' keeps a list property apart from a same-named Integer overload, such as the pair at 223 and
    ''' 233.
    ''' </summary>
    Public ReadOnly Property ClaimLitigationBudgetPhases(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimLitigationBudgetPhase)
        Get
            Return m_ClaimLitigationBudgetPhases
        End Get
    End Property
    ''' <summary>
    ''' The lookup calls ClaimLitigationBudgetPhases() with its default argument and hands ItemByKey
    ''' a predicate comparing each entry's ClaimLitigationBudgetPhaseId with the argument. Which
    ''' entry comes back, and what happens when none matches, is decided by ItemByKey.
    ''' </summary>
    Public ReadOnly Property ClaimLitigationBudgetPhase(ByVal claimLitigationBudgetPhaseId As Integer) As ClaimLitigationBudgetPhase
        Get
            Return ClaimLitigationBudgetPhases().ItemByKey(Function(t) (t.ClaimLitigationBudgetPhaseId = claimLitigationBudgetPhaseId))
        End Get
    End Property

    ''' <summary>
    ''' Holds the tasks of every phase together; the property at 29 narrows them to one phase.
    ''' </summary>
    Public ReadOnly Property ClaimLitigationBudgetTasks(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimLitigationBudgetTask)
        Get
            Return m_ClaimLitigationBudgetTasks
        End Get
    End Property

    ''' <summary>
    ''' Keeps each task whose ClaimLitigationBudgetPhaseId equals phaseId, which links the tasks to
    ''' the phases served at 12 and 17. For example, if the tasks carry phase ids 4, 4 and 7, then
    ''' phaseId 4 yields the first two and phaseId 9 yields none.
    ''' </summary>
    Public ReadOnly Property ClaimLitigationBudgetTasksByPhaseId(ByVal phaseId As Integer) As InsCollection(Of ClaimLitigationBudgetTask)
        Get
            ' Reads m_ClaimLitigationBudgetTasks directly instead of calling
            ' ClaimLitigationBudgetTasks(). That property returns the same field, so both routes
            ' filter the same collection.
            Return m_ClaimLitigationBudgetTasks.Filter(Function(budgetTaskId) budgetTaskId.ClaimLitigationBudgetPhaseId = phaseId)
        End Get
    End Property

    ''' <summary>
    ''' The key here is the task's own ClaimLitigationBudgetTaskId, not its phase id; use the
    ''' property at 29 to get tasks by phase.
    ''' </summary>
    Public ReadOnly Property ClaimLitigationBudgetTask(ByVal claimLitigationBudgetTaskId As Integer) As ClaimLitigationBudgetTask
        Get
            Return ClaimLitigationBudgetTasks().ItemByKey(Function(t) (t.ClaimLitigationBudgetTaskId = claimLitigationBudgetTaskId))
        End Get
    End Property

    Public ReadOnly Property ClaimLitigationSuitTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimLitigationSuitType)
        Get
            Return m_ClaimLitigationSuitTypes
        End Get
    End Property
    Public ReadOnly Property ClaimLitigationSuitType(ByVal claimLitigationSuitTypeId As Integer) As ClaimLitigationSuitType
        Get
            ' ClaimLitigationSuitTypes without parentheses is the same call as
            ' ClaimLitigationSuitTypes(), because the list property's only parameter is optional.
            Return ClaimLitigationSuitTypes.ItemByKey(Function(t) (t.ClaimLitigationSuitTypeId = claimLitigationSuitTypeId))
        End Get
    End Property

    Public ReadOnly Property ClaimLossDescriptionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimLossDescriptionType)
        Get
            Return m_ClaimLossDescriptionTypes
        End Get
    End Property

    ''' <summary>
    ''' The parameter differs from the entry's property only in the case of its first letter. VB
    ''' names are case-insensitive, so inside the lambda the bare name refers to the parameter,
    ''' while t.ClaimLossDescriptionTypeId refers to the entry. The t. prefix must stay in place for
    ''' the comparison to mean anything. The same holds at 144, 198, 380 and 392.
    ''' </summary>
    Public ReadOnly Property ClaimLossDescriptionType(ByVal ClaimLossDescriptionTypeId As Integer) As ClaimLossDescriptionType
        Get
            Return ClaimLossDescriptionTypes().ItemByKey(Function(t) (t.ClaimLossDescriptionTypeId = ClaimLossDescriptionTypeId))
        End Get
    End Property

    Public ReadOnly Property ClaimLossIndicatorTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimLossIndicatorType)
        Get
            Return m_ClaimLossIndicatorTypes
        End Get
    End Property
    Public ReadOnly Property ClaimLossIndicatorType(ByVal claimLossIndicatorTypeId As Integer) As ClaimLossIndicatorType
        Get
            Return ClaimLossIndicatorTypes().ItemByKey(Function(t) (t.ClaimLossIndicatorTypeId = claimLossIndicatorTypeId))
        End Get
    End Property

    Public ReadOnly Property ClaimLossTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimLossType)
        Get
            Return m_ClaimLossTypes
        End Get
    End Property

    Public ReadOnly Property ClaimLossType(ByVal claimLossTypeId As Integer) As ClaimLossType
        Get
            Return ClaimLossTypes().ItemByKey(Function(t) (t.ClaimLossTypeId = claimLossTypeId))
        End Get
    End Property

    Public ReadOnly Property ClaimMotionSummaryJudgmentTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimMotionSummaryJudgmentType)
        Get
            Return m_ClaimMotionSummaryJudgmentTypes
        End Get
    End Property

    Public ReadOnly Property ClaimMotionSummaryJudgmentType(ByVal claimMotionSummaryJudgmentTypeId As Integer) As ClaimMotionSummaryJudgmentType
        Get
            ' The lambda parameter is named type here rather than t; the comparison is the same id
            ' match as the other lookups.
            Return ClaimMotionSummaryJudgmentTypes.ItemByKey(Function(type) (type.ClaimMotionSummaryJudgmentTypeId = claimMotionSummaryJudgmentTypeId))
        End Get
    End Property

    Public ReadOnly Property ClaimNegotiationContactTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimNegotiationContactType)
        Get
            Return m_ClaimNegotiationContactTypes
        End Get
    End Property
    Public ReadOnly Property ClaimNegotiationContactType(ByVal claimNegotiationContactTypeId As Integer) As ClaimNegotiationContactType
        Get
            Return ClaimNegotiationContactTypes().ItemByKey(Function(t) (t.ClaimNegotiationContactTypeId = claimNegotiationContactTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimNegotiationLitigationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimNegotiationLitigationType)
        Get
            Return m_ClaimNegotiationLitigationTypes
        End Get
    End Property
    Public ReadOnly Property ClaimNegotiationLitigationType(ByVal claimNegotiationLitigationTypeId As Integer) As ClaimNegotiationLitigationType
        Get
            Return ClaimNegotiationLitigationTypes().ItemByKey(Function(t) (t.ClaimNegotiationLitigationTypeId = claimNegotiationLitigationTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimNotifyUwTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimNotifyUwType)
        Get
            Return m_ClaimNotifyUwTypes
        End Get
    End Property
    Public ReadOnly Property ClaimNotifyUwType(ByVal claimNotifyUwTypeId As Integer) As ClaimNotifyUwType
        Get
            ' Passing False explicitly selects the same list-property overload as the empty
            ' parentheses used by the other lookups, since False is the default value.
            Return ClaimNotifyUwTypes(False).ItemByKey(Function(t) (t.ClaimNotifyUwTypeId = claimNotifyUwTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimPIPNegotiationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimPIPNegotiationType)
        Get
            Return m_ClaimPIPNegotiationTypes
        End Get
    End Property
    Public ReadOnly Property ClaimPIPNegotiationType(ByVal claimPIPNegotiationTypeId As Integer) As ClaimPIPNegotiationType
        Get
            Return ClaimPIPNegotiationTypes().ItemByKey(Function(t) (t.ClaimPIPNegotiationTypeId = claimPIPNegotiationTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimReasonTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimReasonType)
        Get
            Return m_ClaimReasonTypes
        End Get
    End Property
    Public ReadOnly Property ClaimReasonType(ByVal ClaimReasonTypeId As Integer) As ClaimReasonType
        Get
            Return ClaimReasonTypes().ItemByKey(Function(t) (t.ClaimReasonTypeId = ClaimReasonTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimReportedBys(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimReportedBy)
        Get
            Return m_ClaimReportedBys
        End Get
    End Property
    ''' <summary>
    ''' Looks up by ClaimReportedById; reporting methods have their own list and lookup at 160 and
    ''' 165.
    ''' </summary>
    Public ReadOnly Property ClaimReportedBy(ByVal claimReportedById As Integer) As ClaimReportedBy
        Get
            Return ClaimReportedBys().ItemByKey(Function(t) (t.ClaimReportedById = claimReportedById))
        End Get
    End Property

    Public ReadOnly Property ClaimReportedByMethods(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimReportedByMethod)
        Get
            Return m_ClaimReportedByMethods
        End Get
    End Property
    Public ReadOnly Property ClaimReportedByMethod(ByVal claimReportedByMethodId As Integer) As ClaimReportedByMethod
        Get
            Return ClaimReportedByMethods().ItemByKey(Function(t) (t.ClaimReportedByMethodId = claimReportedByMethodId))
        End Get
    End Property

    Public ReadOnly Property ClaimSalvageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimSalvageType)
        Get
            Return m_ClaimSalvageTypes
        End Get
    End Property
    Public ReadOnly Property ClaimSalvageType(ByVal claimSalvageTypeId As Integer) As ClaimSalvageType
        Get
            Return ClaimSalvageTypes().ItemByKey(Function(t) (t.ClaimSalvageTypeId = claimSalvageTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimSeverities(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimSeverity)
        Get
            Return m_ClaimSeverities
        End Get
    End Property

    Public ReadOnly Property ClaimSeverity(ByVal claimSeverityId As Integer) As ClaimSeverity
        Get
            Return ClaimSeverities().ItemByKey(Function(t) (t.ClaimSeverityId = claimSeverityId))
        End Get
    End Property

    Public ReadOnly Property ClaimShellPolicyCoverageOptions(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimShellPolicyCoverageOption)
        Get
            Return m_ClaimShellPolicyCoverageOptions
        End Get
    End Property
    Public ReadOnly Property ClaimShellPolicyCoverageOption(ByVal ClaimShellPolicyCoverageOptionId As Integer) As ClaimShellPolicyCoverageOption
        Get
            Return ClaimShellPolicyCoverageOptions().ItemByKey(Function(t) (t.ClaimShellPolicyCoverageOptionId = ClaimShellPolicyCoverageOptionId))
        End Get
    End Property
    Public ReadOnly Property ClaimTrackingTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimTrackingType)
        Get
            Return m_ClaimTrackingTypes
        End Get
    End Property
    Public ReadOnly Property ClaimTrackingType(ByVal claimTrackingTypeId As Integer) As ClaimTrackingType
        Get
            Return ClaimTrackingTypes().ItemByKey(Function(t) (t.ClaimTrackingTypeId = claimTrackingTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimTransactionCategories(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimTransactionCategory)
        Get
            Return m_ClaimTransactionCategories
        End Get
    End Property
    Public ReadOnly Property ClaimTransactionCategory(ByVal claimTransactionCategoryId As Integer) As ClaimTransactionCategory
        Get
            Return ClaimTransactionCategories().ItemByKey(Function(t) (t.ClaimTransactionCategoryId = claimTransactionCategoryId))
        End Get
    End Property
    Public ReadOnly Property ClaimTransactionCategoryVersionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimTransactionCategoryVersionType)
        Get
            ' This is the list half of the overloaded pair. VB picks the overload by argument
            ' type, so only a Boolean argument or no argument reaches this property.
            Return m_ClaimTransactionCategoryVersionTypes
        End Get
    End Property
    ''' <summary>
    ''' This overloads the list property of the same name. An Integer argument picks this
    ''' single-entry lookup, while no argument or a Boolean returns the whole list. The value is
    ''' matched against the entries' ClaimTransactionTypeId.
    ''' </summary>
    Public ReadOnly Property ClaimTransactionCategoryVersionTypes(ByVal claimTransactionTypeId As Integer) As ClaimTransactionCategoryVersionType
        Get
            ' Reads the backing field directly; ClaimTransactionCategoryVersionTypes() would
            ' return the same collection. The key is ClaimTransactionTypeId, not an id of the
            ' version type itself.
            Return m_ClaimTransactionCategoryVersionTypes.ItemByKey(Function(type) (type.ClaimTransactionTypeId = claimTransactionTypeId))
        End Get
    End Property
    Public ReadOnly Property ClaimTransactionTrackingCodes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimTransactionTrackingCode)
        Get
            Return m_ClaimTransactionTrackingCodes
        End Get
    End Property
    Public ReadOnly Property ClaimTransactionTrackingCode(ByVal claimTransactionTrackingCodeId As Integer) As ClaimTransactionTrackingCode
        Get
            ' The predicate has no enclosing parentheses, but it is the same Boolean expression
            ' the other lookups build.
            Return ClaimTransactionTrackingCodes().ItemByKey(Function(t) t.ClaimTransactionTrackingCodeId = claimTransactionTrackingCodeId)
        End Get
    End Property
    Public ReadOnly Property ClaimWitnessIncidentRelationships(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimWitnessIncidentRelationship)
        Get
            Return m_ClaimWitnessIncidentRelationships
        End Get
    End Property
    Public ReadOnly Property ClaimWitnessIncidentRelationship(ByVal claimWitnessIncidentRelationshipId As Integer) As ClaimWitnessIncidentRelationship
        Get
            Return ClaimWitnessIncidentRelationships().ItemByKey(Function(t) (t.ClaimWitnessIncidentRelationshipId = claimWitnessIncidentRelationshipId))
        End Get
    End Property

    Public ReadOnly Property ClaimantTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClaimantType)
        Get
            Return m_ClaimantTypes
        End Get
    End Property

    ''' <summary>
    ''' Same lookup pattern as the others, keyed on ClaimantTypeId and using a lambda parameter
    ''' named type.
    ''' </summary>
    Public ReadOnly Property ClaimantType(ByVal claimantTypeId As Integer) As ClaimantType
        Get
            Return ClaimantTypes().ItemByKey(Function(type) (type.ClaimantTypeId = claimantTypeId))
        End Get
    End Property

    Public ReadOnly Property ClassificationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClassificationType)
        Get
            Return m_ClassificationTypes
        End Get
    End Property
    ''' <summary>
    ''' String.StartsWith(String) compares by the current culture and is case-sensitive. With
    ''' description "Res", an entry described "Residential" is kept, while "residential" and
    ''' "Retail" are dropped.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByStartsWith(ByVal description As String) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.Description.StartsWith(description))
        End Get
    End Property
    ''' <summary>
    ''' AndAlso checks ProgramTypeId only for entries whose description already matches the prefix.
    ''' With description "Res" and programTypeId 2, "Residential" with program 2 is kept,
    ''' "Residential" with program 1 is dropped, and "Retail" with program 2 is dropped.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByStartsWithAndProgramType(ByVal description As String, ByVal programTypeId As Integer) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.Description.StartsWith(description) AndAlso t.ProgramTypeId = programTypeId)
        End Get
    End Property
    ''' <summary>
    ''' Unlike 276, this requires the whole description to equal the argument, so "Res" no longer
    ''' matches "Residential". Several entries can share one description, which is why the result is
    ''' a collection.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByDescription(ByVal description As String) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.Description = description)
        End Get
    End Property
    ''' <summary>
    ''' Combines the exact description match of 286 with the program test; both conditions must hold
    ''' for an entry to be kept.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByDescriptionAndProgramType(ByVal description As String, ByVal programTypeId As Integer) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.Description = description AndAlso t.ProgramTypeId = programTypeId)
        End Get
    End Property
    ''' <summary>
    ''' Matches on Code rather than Description. The result is a collection, so any entries that
    ''' share a code are all returned.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByCode(ByVal code As String) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.Code = code)
        End Get
    End Property
    ''' <summary>
    ''' Same code match as 296, narrowed to one ProgramTypeId with AndAlso.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByCodeAndProgramType(ByVal code As String, ByVal programTypeId As Integer) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.Code = code AndAlso t.ProgramTypeId = programTypeId)
        End Get
    End Property
    ''' <summary>
    ''' An entry is kept when its ProgramTypeId is the id. The same test is the second
    ''' condition in each AndProgramType filter above.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByProgramType(ByVal programTypeId As Integer) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.ProgramTypeId = programTypeId)
        End Get
    End Property
    ''' <summary>
    ''' Keeps the entries whose ClassificationTypeCategoryId equals the argument. The property at
    ''' 321 goes the other way, from one type id to its category id.
    ''' </summary>
    Public ReadOnly Property ClassificationTypesFilteredByClassificationTypeCategory(ByVal classificationTypeCategoryId As Integer) As InsCollection(Of ClassificationType)
        Get
            Return ClassificationTypes().Filter(Function(t) t.ClassificationTypeCategoryId = classificationTypeCategoryId)
        End Get
    End Property

    ''' <summary>
    ''' Returns the category id of one classification type rather than the type itself. For example,
    ''' if type 5 exists with ClassificationTypeCategoryId 3, the result is 3. If no entry has id 5,
    ''' the result is 0.
    ''' </summary>
    Public ReadOnly Property ClassificationTypeCategory(ByVal classificationTypeId As Integer) As Integer
        Get
            ' Uses ItemForValue rather than the ItemByKey used by the other lookups, and the next
            ' line handles a Nothing result explicitly.
            Dim ct As ClassificationType = ClassificationTypes.ItemForValue(Function(t) t.ClassificationTypeId = classificationTypeId)
            If Not ct Is Nothing Then
                Return ct.ClassificationTypeCategoryId
            End If
            ' 0 is also what a found type returns when its own category id is 0, so a 0 result
            ' alone does not show whether classificationTypeId was present.
            Return 0
        End Get
    End Property

    Public ReadOnly Property ClassificationType(ByVal classificationTypeId As Integer) As ClassificationType
        Get
            ' Returns the whole ClassificationType entry through ItemByKey; use 321 when only the
            ' category id is needed.
            Return ClassificationTypes().ItemByKey(Function(t) t.ClassificationTypeId = classificationTypeId)
        End Get
    End Property

    Public ReadOnly Property ClassTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ClassType)
        Get
            Return m_ClassTypes
        End Get
    End Property
    Public ReadOnly Property ClassType(ByVal classTypeId As Integer) As ClassType
        Get
            ' Same single-entry lookup as the others, keyed on ClassTypeId.
            Return ClassTypes().ItemByKey(Function(t) t.ClassTypeId = classTypeId)
        End Get
    End Property

    Public ReadOnly Property CoinsuranceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CoinsuranceType)
        Get
            Return m_CoinsuranceTypes
        End Get
    End Property
    Public ReadOnly Property CoinsuranceType(ByVal coinsuranceTypeId As Integer) As CoinsuranceType
        Get
            Return CoinsuranceTypes().ItemByKey(Function(t) t.CoinsuranceTypeId = coinsuranceTypeId)
        End Get
    End Property
    ''' <summary>
    ''' The editMode value is passed on to CoinsuranceTypes, so the filter runs over whichever
    ''' collection that call returns for the same flag.
    ''' </summary>
    Public ReadOnly Property CoinsuranceTypesFilteredByCoverageCodeId(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of CoinsuranceType)
        Get
            ' Keeps each coinsurance type whose CoverageCodeId equals coverageCodeId. For example,
            ' entries with coverage codes 10, 12 and 10 yield two entries for 10.
            Return CoinsuranceTypes(editMode).Filter(Function(t) t.CoverageCodeId = coverageCodeId)
        End Get
    End Property

    Public ReadOnly Property CollisionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CollisionType)
        Get
            Return m_CollisionTypes
        End Get
    End Property
    Public ReadOnly Property CollisionType(ByVal collisionTypeId As Integer) As CollisionType
        Get
            ' Keyed on CollisionTypeId through ItemByKey, the same as the neighbouring lookups.
            Return CollisionTypes().ItemByKey(Function(t) t.CollisionTypeId = collisionTypeId)
        End Get
    End Property

    Public ReadOnly Property CombinationLockTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CombinationLockType)
        Get
            Return m_CombinationLockTypes
        End Get
    End Property
    Public ReadOnly Property CombinationLockType(ByVal CombinationLockTypeId As Integer) As CombinationLockType
        Get
            Return CombinationLockTypes().ItemByKey(Function(t) (t.CombinationLockTypeId = CombinationLockTypeId))
        End Get
    End Property

    Public ReadOnly Property CommercialOccupancyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CommercialOccupancyType)
        Get
            Return m_CommercialOccupancyTypes
        End Get
    End Property

    Public ReadOnly Property CommercialOccupancyType(ByVal CommercialOccupancyTypeId As Integer) As CommercialOccupancyType
        Get
            Return CommercialOccupancyTypes().ItemByKey(Function(t) (t.CommercialOccupancyTypeId = CommercialOccupancyTypeId))
        End Get
    End Property

    Public ReadOnly Property CommercialTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CommercialType)
        Get
            Return m_CommercialTypes
        End Get
    End Property
    Public ReadOnly Property CommercialType(ByVal commercialTypeId As Integer) As CommercialType
        Get
            ' Keyed on CommercialTypeId; CommercialOccupancyType at 392 is a separate collection
            ' with its own ids.
            Return CommercialTypes().ItemByKey(Function(t) t.CommercialTypeId = commercialTypeId)
        End Get
    End Property

    Public ReadOnly Property CommunicationSupplyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CommunicationSupplyType)
        Get
            Return m_CommunicationSupplyTypes
        End Get
    End Property

    Public ReadOnly Property CommunicationSupplyType(ByVal communicationSupplyTypeId As Integer) As CommunicationSupplyType
        Get
            ' Matches each entry's CommunicationSupplyTypeId against the argument through
            ' ItemByKey.
            Return CommunicationSupplyTypes().ItemByKey(Function(t) (t.CommunicationSupplyTypeId = communicationSupplyTypeId))
        End Get
    End Property

    ''' <summary>
    ''' Unlike the other collections here, CompanyTypes has only this list property and no
    ''' single-entry lookup, so callers search the returned collection themselves.
    ''' </summary>
    Public ReadOnly Property CompanyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of CompanyType)
        Get
            Return m_CompanyTypes
        End Get
    End Property

#Region "RuleSet"

#End Region

End Class
End Namespace
