Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
    Inherits DataObjectBase

    ''' <summary>
    ''' Gives read access to lists of reference data for one data version: prior carriers, problem
    ''' policy reasons, professional, program and property types, coverage limits, inspection items,
    ''' protective devices, public protection, purchase and questionnaire risk types. Each list
    ''' getter returns its m_ field as it stands, and each single-item getter searches that list
    ''' with ItemByKey and a predicate on the item's Id. The coverage limit members build on one
    ''' another: four- or five-key Filter calls first narrow a limit table, and the single-limit and
    ''' default-limit getters then pick one row from that narrower set. Nothing here assigns the m_
    ''' fields; they are only read, so they must be filled before these getters return data.
    ''' </summary>
    Public ReadOnly Property PriorCarrierDurationType(ByVal priorCarrierDurationTypeId As Integer) As PriorCarrierDurationType
        Get
            ' Single-item lookups in this class search the matching list by its Id key and always
            ' read that list with editMode set to False.
            Return Me.PriorCarrierDurationTypes(False).ItemByKey(Function(i) i.PriorCarrierDurationTypeId = priorCarrierDurationTypeId)
        End Get
    End Property

    Public ReadOnly Property PriorCarrierPreviousInsurers(Optional ByVal editMode As Boolean = False) As InsCollection(Of PriorCarrierPreviousInsurer)
        Get
            ' The field is read at call time, so the lookup by previous insurer id below searches
            ' whatever this field holds at that moment.
            Return m_PriorCarrierPreviousInsurers
        End Get
    End Property
    Public ReadOnly Property PriorCarrierPreviousInsurer(ByVal previousInsurerId As Integer) As PriorCarrierPreviousInsurer
        Get
            ' The key compared is PreviousInsurerId, not PriorCarrierPreviousInsurerId, so callers
            ' pass the insurer's own id.
            Return Me.PriorCarrierPreviousInsurers(False).ItemByKey(Function(i) i.PreviousInsurerId = previousInsurerId)
        End Get
    End Property

    Public ReadOnly Property PriorCarrierRollovers(Optional ByVal editMode As Boolean = False) As InsCollection(Of PriorCarrierRollover)
        Get
            Return m_PriorCarrierRollovers
        End Get
    End Property
    Public ReadOnly Property PriorCarrierRollover(ByVal PriorCarrierRolloverId As Integer) As PriorCarrierRollover
        Get
            ' The parameter has the same name as the item property. Inside the lambda the bare
            ' name is the parameter and i.PriorCarrierRolloverId is the item's value, so the test
            ' compares the item with the argument and not the item with itself.
            Return Me.PriorCarrierRollovers(False).ItemByKey(Function(i) i.PriorCarrierRolloverId = PriorCarrierRolloverId)
        End Get
    End Property

    Public ReadOnly Property PriorCarrierTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of PriorCarrierType)
        Get
            Return m_PriorCarrierTypes
        End Get
    End Property
    Public ReadOnly Property PriorCarrierType(ByVal PriorCarrierTypeId As Integer) As PriorCarrierType
        Get
            ' The same naming applies here: the bare PriorCarrierTypeId is the argument and the i.
            ' prefix marks the item's field.
            Return Me.PriorCarrierTypes(False).ItemByKey(Function(i) i.PriorCarrierTypeId = PriorCarrierTypeId)
        End Get
    End Property

    Public ReadOnly Property ProblemPolicyAccountReasons(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProblemPolicyAccountReason)
        Get
            Return m_ProblemPolicyAccountReasons
        End Get
    End Property
    Public ReadOnly Property ProblemPolicyAccountReason(ByVal ProblemPolicyAccountReasonId As Integer) As ProblemPolicyAccountReason
        Get
            ' The parameter and the item property share the name ProblemPolicyAccountReasonId, and
            ' the lambda keeps them apart only by the i. prefix. Renaming the parameter means
            ' changing both places in this line.
            Return Me.ProblemPolicyAccountReasons(False).ItemByKey(Function(i) i.ProblemPolicyAccountReasonId = ProblemPolicyAccountReasonId)
        End Get
    End Property

    Public ReadOnly Property ProfessionalLiabilityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProfessionalLiabilityType)
        Get
            Return m_ProfessionalLiabilityTypes
        End Get
    End Property
    Public ReadOnly Property ProfessionalLiabilityType(ByVal professionalliabilityTypeId As Integer) As ProfessionalLiabilityType
        Get
            ' VB ignores case, so the lower-case spelling of the parameter does not matter. It is
            ' still a separate name from i.ProfessionalLiabilityTypeId because of the i. prefix.
            Return Me.ProfessionalLiabilityTypes(False).ItemByKey(Function(i) i.ProfessionalLiabilityTypeId = professionalliabilityTypeId)
        End Get
    End Property

    Public ReadOnly Property ProfessionalTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProfessionalType)
        Get
            Return m_ProfessionalTypes
        End Get
    End Property
    Public ReadOnly Property ProfessionalType(ByVal professionalTypeId As Integer) As ProfessionalType
        Get
            Return Me.ProfessionalTypes(False).ItemByKey(Function(i) i.ProfessionalTypeId = professionalTypeId)
        End Get
    End Property

    Public ReadOnly Property ProgramTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProgramType)
        Get
            Return m_ProgramTypes
        End Get
    End Property
    Public ReadOnly Property ProgramType(ByVal programTypeId As Integer) As ProgramType
        Get
            ' Single-item lookup by ProgramTypeId. Unlike the category check below, it ignores
            ' CategoryTypeId, so it can return a program type of any category.
            Return Me.ProgramTypes(False).ItemByKey(Function(i) i.ProgramTypeId = programTypeId)
        End Get
    End Property
    ''' <summary>
    ''' A combined check that the program type exists and belongs to the given category, without the
    ''' caller fetching the item first.
    ''' </summary>
    Public ReadOnly Property ProgramTypeIsCategoryType(ByVal programTypeId As Integer, ByVal categoryTypeId As CategoryType) As Boolean
        Get
            ' True only when exactly one program type has this id and this category. No match
            ' gives False, and so do two or more matching rows.
            Return Me.ProgramTypes(False).Filter(Function(i) i.ProgramTypeId = programTypeId AndAlso i.CategoryTypeId = categoryTypeId).Count = 1
        End Get
    End Property

    Public ReadOnly Property ProgramTypeCoverageCodeVersionIncludedLimits(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProgramTypeCoverageCodeVersionIncludedLimit)
        Get
            ' This field is the unfiltered source for both included-limit lookups below. Rows
            ' reach callers only through the four-key filter or the version pick built on top of
            ' it.
            Return m_ProgramTypeCoverageCodeVersionIncludedLimits
        End Get
    End Property
    ''' <summary>
    ''' Narrows the included limits to the rows that match all four keys: exposure, grouping,
    ''' program type and form type.
    ''' </summary>
    Public ReadOnly Property ProgramTypeCoverageCodeVersionIncludedLimits(ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal programTypeId As Integer, ByVal formTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of ProgramTypeCoverageCodeVersionIncludedLimit)
        Get
            ' This overload passes the caller's editMode on to the unfiltered getter. As an
            ' example, a row with exposure 1, grouping 2, program type 3 and form type 4 comes
            ' back only for the arguments (1, 2, 3, 4). Changing any one of the four drops it.
            Return Me.ProgramTypeCoverageCodeVersionIncludedLimits(editMode).Filter(Function(i) i.CoverageExposureId = coverageExposureId AndAlso i.CoverageCodeVersionGroupingId = coverageCodeVersionGroupingId AndAlso i.ProgramTypeId = programTypeId AndAlso i.FormTypeId = formTypeId)
        End Get
    End Property
    ''' <summary>
    ''' A two-step lookup. The four-key filter runs first, then the row for coverageCodeVersionId is
    ''' picked from that result. A row with the right version id but another program or form type is
    ''' never returned.
    ''' </summary>
    Public ReadOnly Property ProgramTypeCoverageCodeVersionIncludedLimit(ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal programTypeId As Integer, ByVal formTypeId As Integer, ByVal coverageCodeVersionId As Integer) As ProgramTypeCoverageCodeVersionIncludedLimit
        Get
            ' Four Integers plus a Boolean resolve to the four-key overload above, with editMode
            ' fixed to False. The result is already restricted to one exposure, grouping, program
            ' type and form type.
            Dim result As InsCollection(Of ProgramTypeCoverageCodeVersionIncludedLimit) = Me.ProgramTypeCoverageCodeVersionIncludedLimits(coverageExposureId, coverageCodeVersionGroupingId, programTypeId, formTypeId, False)
            ' ItemByKey searches only the narrowed collection. A row with version id 10 under
            ' program type 3 is therefore never found when programTypeId is 5.
            Return result.ItemByKey(Function(i) i.CoverageCodeVersionId = coverageCodeVersionId)
        End Get
    End Property

    Public ReadOnly Property ProgramTypeCoverageCodeVersionLimits(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProgramTypeCoverageCodeVersionLimit)
        Get
            ' This field holds every program-type limit row. The four-key overload, the five-key
            ' overload, the single-limit getters and the default-limit getter all start from it.
            Return m_ProgramTypeCoverageCodeVersionLimits
        End Get
    End Property
    ''' <summary>
    ''' The same four keys as the included-limit filter, applied to the limit table. Coverage code
    ''' is not among the keys, so rows for several coverage codes can come back together.
    ''' </summary>
    Public ReadOnly Property ProgramTypeCoverageCodeVersionLimits(ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal programTypeId As Integer, ByVal formtypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of ProgramTypeCoverageCodeVersionLimit)
        Get
            ' This overload reads the unfiltered list with False and does not use the caller's
            ' editMode. Rows for all coverage codes that share the four keys come back together.
            Return Me.ProgramTypeCoverageCodeVersionLimits(False).Filter(Function(i) i.CoverageExposureId = coverageExposureId AndAlso i.CoverageCodeVersionGroupingId = coverageCodeVersionGroupingId AndAlso i.ProgramTypeId = programTypeId AndAlso i.FormTypeId = formtypeId)
        End Get
    End Property
    ''' <summary>
    ''' Adds coverageCodeId as the first key. The argument order is code, exposure, grouping,
    ''' program type, form type.
    ''' </summary>
    Public ReadOnly Property ProgramTypeCoverageCodeVersionLimits(ByVal coverageCodeId As Integer, ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal programTypeId As Integer, ByVal formtypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of ProgramTypeCoverageCodeVersionLimit)
        Get
            ' CoverageCodeId is checked first, together with the same four keys. For code 7,
            ' exposure 1, grouping 2, program type 3 and form type 4, only rows carrying all five
            ' of those values remain.
            Return Me.ProgramTypeCoverageCodeVersionLimits(False).Filter(Function(i) i.CoverageCodeId = coverageCodeId AndAlso i.CoverageExposureId = coverageExposureId AndAlso i.CoverageCodeVersionGroupingId = coverageCodeVersionGroupingId AndAlso i.ProgramTypeId = programTypeId AndAlso i.FormTypeId = formtypeId)
        End Get
    End Property
    ''' <summary>
    ''' Picks a row by CoverageLimitId inside the four-key set. Coverage code takes no part in the
    ''' match, so rows from different coverage codes that share these keys and limit id are not told
    ''' apart here.
    ''' </summary>
    Public ReadOnly Property ProgramTypeCoverageCodeVersionLimit(ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal programTypeId As Integer, ByVal formtypeId As Integer, ByVal coverageLimitId As Integer) As ProgramTypeCoverageCodeVersionLimit
        Get
            ' Four Integers followed by False resolve to the overload without a coverage code. A
            ' coverage code argument cannot be added here without changing which overload is
            ' chosen.
            Dim result As InsCollection(Of ProgramTypeCoverageCodeVersionLimit) = Me.ProgramTypeCoverageCodeVersionLimits(coverageExposureId, coverageCodeVersionGroupingId, programTypeId, formtypeId, False)
            ' The limit id is matched only inside the four-key result, so the same CoverageLimitId
            ' under another form type is not a candidate.
            Return result.ItemByKey(Function(i) i.CoverageLimitId = coverageLimitId)
        End Get
    End Property
    ''' <summary>
    ''' The default is chosen by the IsDefaultLimit flag among the rows that match all five keys,
    ''' not by a limit id.
    ''' </summary>
    Public ReadOnly Property ProgramTypeCoverageCodeVersionDefaultLimit(ByVal coverageCodeId As Integer, ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal programTypeId As Integer, ByVal formtypeId As Integer) As ProgramTypeCoverageCodeVersionLimit
        Get
            ' Five Integers followed by False resolve to the code-first overload, so the default
            ' is looked for within a single coverage code.
            Dim result As InsCollection(Of ProgramTypeCoverageCodeVersionLimit) = Me.ProgramTypeCoverageCodeVersionLimits(coverageCodeId, coverageExposureId, coverageCodeVersionGroupingId, programTypeId, formtypeId, False)
            ' The predicate tests the flag directly, so any row in the five-key set whose
            ' IsDefaultLimit is True qualifies. The limit id plays no part.
            Return result.ItemByKey(Function(x) x.IsDefaultLimit)
        End Get
    End Property
    ''' <summary>
    ''' In this overload coverageLimitId comes before formtypeId, while the five-argument overload
    ''' takes formtypeId before coverageLimitId. Every argument is an Integer, so swapped arguments
    ''' still compile and simply match other rows.
    ''' </summary>
    Public ReadOnly Property ProgramTypeCoverageCodeVersionLimit(ByVal coverageCodeId As Integer, ByVal coverageExposureId As Integer, ByVal coverageCodeVersionGroupingId As Integer, ByVal programTypeId As Integer, ByVal coverageLimitId As Integer, ByVal formtypeId As Integer) As ProgramTypeCoverageCodeVersionLimit
        Get
            Dim result As ProgramTypeCoverageCodeVersionLimit = Nothing
            ' Six arguments ending in a Boolean select the code-first overload, and formtypeId is
            ' passed in its usual fifth place even though this property takes it last.
            Dim limits As InsCollection(Of ProgramTypeCoverageCodeVersionLimit) = _
                Me.ProgramTypeCoverageCodeVersionLimits(coverageCodeId, coverageExposureId, coverageCodeVersionGroupingId, programTypeId, formtypeId, False)
            ' When no rows match the five keys, ItemByKey is not called and the result stays
            ' Nothing.
            If limits.Count > 0 Then result = limits.ItemByKey(Function(i) i.CoverageLimitId = coverageLimitId)
            ' The result is the matched row, or Nothing when the five-key set was empty and
            ' ItemByKey was skipped.
            Return result
        End Get
    End Property

    Public ReadOnly Property PropertyClassificationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of PropertyClassificationType)
        Get
            ' The unfiltered property classification list, which the single lookup below searches
            ' by PropertyClassificationTypeId.
            Return m_PropertyClassificationTypes
        End Get
    End Property
    Public ReadOnly Property PropertyClassificationType(ByVal propertyClassificationTypeId As Integer) As PropertyClassificationType
        Get
            ' The match is on PropertyClassificationTypeId, so callers pass the classification
            ' type id, not some other property key.
            Return Me.PropertyClassificationTypes(False).ItemByKey(Function(i) i.PropertyClassificationTypeId = propertyClassificationTypeId)
        End Get
    End Property

    Public ReadOnly Property PropertyInspectionConditionProblems(Optional ByVal editMode As Boolean = False) As InsCollection(Of PropertyInspectionConditionProblem)
        Get
            Return m_PropertyInspectionConditionProblems
        End Get
    End Property
    Public ReadOnly Property PropertyInspectionConditionProblem(ByVal propertyInspectionConditionProblemId As Integer) As PropertyInspectionConditionProblem
        Get
            ' The lookup compares i.PropertyInspectionConditionProblemId with the argument. A
            ' different id gives no match, because no other field is tested.
            Return Me.PropertyInspectionConditionProblems(False).ItemByKey(Function(i) i.PropertyInspectionConditionProblemId = propertyInspectionConditionProblemId)
        End Get
    End Property

    Public ReadOnly Property PropertyInspectionITVProblems(Optional ByVal editMode As Boolean = False) As InsCollection(Of PropertyInspectionItvProblem)
        Get
            Return m_PropertyInspectionITVProblems
        End Get
    End Property
    Public ReadOnly Property PropertyInspectionITVProblem(ByVal propertyInspectionITVProblemId As Integer) As PropertyInspectionItvProblem
        Get
            ' The list and getter spell ITV in capitals while the item type and its key use Itv.
            ' VB ignores case, so both forms name the same identifiers.
            Return Me.PropertyInspectionITVProblems(False).ItemByKey(Function(i) i.PropertyInspectionItvProblemId = propertyInspectionITVProblemId)
        End Get
    End Property

    Public ReadOnly Property PropertyInspectionVacantSales(Optional ByVal editMode As Boolean = False) As InsCollection(Of PropertyInspectionVacantSale)
        Get
            Return m_PropertyInspectionVacantSales
        End Get
    End Property
    Public ReadOnly Property PropertyInspectionVacantSale(ByVal propertyInspectionVacantSaleId As Integer) As PropertyInspectionVacantSale
        Get
            ' The lookup is a single-key match on PropertyInspectionVacantSaleId within the vacant
            ' sale list.
            Return Me.PropertyInspectionVacantSales(False).ItemByKey(Function(i) i.PropertyInspectionVacantSaleId = propertyInspectionVacantSaleId)
        End Get
    End Property

    Public ReadOnly Property PropertyInspectionVendors(Optional ByVal editMode As Boolean = False) As InsCollection(Of PropertyInspectionVendor)
        Get
            Return m_PropertyInspectionVendors
        End Get
    End Property
    Public ReadOnly Property PropertyInspectionVendor(ByVal propertyInspectionVendorId As Integer) As PropertyInspectionVendor
        Get
            ' Vendors are matched only by PropertyInspectionVendorId. Reading the list with False
            ' keeps this lookup on the same list other single-item getters use.
            Return Me.PropertyInspectionVendors(False).ItemByKey(Function(i) i.PropertyInspectionVendorId = propertyInspectionVendorId)
        End Get
    End Property

    Public ReadOnly Property PropertyInterestTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of PropertyInterestType)
        Get
            Return m_PropertyInterestTypes
        End Get
    End Property
    Public ReadOnly Property PropertyInterestType(ByVal propertyinterestTypeId As Integer) As PropertyInterestType
        Get
            ' The parameter spelling differs in case from the item property, which VB does not
            ' treat as a difference. The i. prefix is what tells the item value from the argument.
            Return Me.PropertyInterestTypes(False).ItemByKey(Function(i) i.PropertyInterestTypeId = propertyinterestTypeId)
        End Get
    End Property

    Public ReadOnly Property ProtectionClasses(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProtectionClass)
        Get
            Return m_ProtectionClasses
        End Get
    End Property
    Public ReadOnly Property ProtectionClass(ByVal protectionClassId As Integer) As ProtectionClass
        Get
            ' Protection classes are looked up by ProtectionClassId alone, within the list read
            ' from m_ProtectionClasses.
            Return Me.ProtectionClasses(False).ItemByKey(Function(i) i.ProtectionClassId = protectionClassId)
        End Get
    End Property

    Public ReadOnly Property ProtectiveDeviceConnectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProtectiveDeviceConnectionType)
        Get
            Return m_ProtectiveDeviceConnectionTypes
        End Get
    End Property
    Public ReadOnly Property ProtectiveDeviceConnectionType(ByVal ProtectiveDeviceConnectionTypeId As Integer) As ProtectiveDeviceConnectionType
        Get
            ' The parameter shares the item property's name, and only the i. prefix separates the
            ' item value from the argument in this comparison.
            Return Me.ProtectiveDeviceConnectionTypes(False).ItemByKey(Function(i) i.ProtectiveDeviceConnectionTypeId = ProtectiveDeviceConnectionTypeId)
        End Get
    End Property

    Public ReadOnly Property ProtectiveDeviceConstructionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProtectiveDeviceConstructionType)
        Get
            Return m_ProtectiveDeviceConstructionTypes
        End Get
    End Property
    Public ReadOnly Property ProtectiveDeviceConstructionType(ByVal ProtectiveDeviceConstructionTypeId As Integer) As ProtectiveDeviceConstructionType
        Get
            ' The same shared name applies here. If the i. prefix were removed, the parameter
            ' would be compared with itself.
            Return Me.ProtectiveDeviceConstructionTypes(False).ItemByKey(Function(i) i.ProtectiveDeviceConstructionTypeId = ProtectiveDeviceConstructionTypeId)
        End Get
    End Property

    Public ReadOnly Property ProtectiveDeviceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProtectiveDeviceType)
        Get
            Return m_ProtectiveDeviceTypes
        End Get
    End Property
    Public ReadOnly Property ProtectiveDeviceType(ByVal protectiveDeviceTypeId As Integer) As ProtectiveDeviceType
        Get
            ' Device types are matched on ProtectiveDeviceTypeId. The classification filter below
            ' uses the same key to group classifications under one device type.
            Return Me.ProtectiveDeviceTypes(False).ItemByKey(Function(i) i.ProtectiveDeviceTypeId = protectiveDeviceTypeId)
        End Get
    End Property

    Public ReadOnly Property ProtectiveDeviceTypeClassifications(Optional ByVal editMode As Boolean = False) As InsCollection(Of ProtectiveDeviceTypeClassification)
        Get
            Return m_ProtectiveDeviceTypeClassifications
        End Get
    End Property
    ''' <summary>
    ''' Returns every classification for one device type as a collection, which can be empty, rather
    ''' than a single item.
    ''' </summary>
    Public ReadOnly Property ProtectiveDeviceTypeClassificationsFilteredByType(ByVal protectiveDeviceTypeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of ProtectiveDeviceTypeClassification)
        Get
            ' For argument 5, every classification whose ProtectiveDeviceTypeId is 5 is kept, and
            ' all others are dropped. The caller's editMode is not used, because the list is read
            ' with False.
            Return Me.ProtectiveDeviceTypeClassifications(False).Filter(Function(f) f.ProtectiveDeviceTypeId = protectiveDeviceTypeId)
        End Get
    End Property
    Public ReadOnly Property ProtectiveDeviceTypeClassification(ByVal protectiveDeviceTypeClassificationId As Integer) As ProtectiveDeviceTypeClassification
        Get
            ' This looks up one classification by its own id, not by device type. Its
            ' ProtectiveDeviceTypeId is not checked.
            Return Me.ProtectiveDeviceTypeClassifications(False).ItemByKey(Function(i) i.ProtectiveDeviceTypeClassificationId = protectiveDeviceTypeClassificationId)
        End Get
    End Property

    Public ReadOnly Property PublicProtectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of PublicProtectionType)
        Get
            Return m_PublicProtectionTypes
        End Get
    End Property
    Public ReadOnly Property PublicProtectionType(ByVal publicProtectionTypeId As Integer) As PublicProtectionType
        Get
            ' Public protection types are matched by PublicProtectionTypeId in the list read from
            ' m_PublicProtectionTypes.
            Return Me.PublicProtectionTypes(False).ItemByKey(Function(i) i.PublicProtectionTypeId = publicProtectionTypeId)
        End Get
    End Property

    Public ReadOnly Property PurchaseTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of PurchaseType)
        Get
            Return m_PurchaseTypes
        End Get
    End Property
    Public ReadOnly Property PurchaseType(ByVal purchaseTypeId As Integer) As PurchaseType
        Get
            ' Purchase types are matched by PurchaseTypeId, a single integer key within the
            ' purchase type list.
            Return Me.PurchaseTypes(False).ItemByKey(Function(i) i.PurchaseTypeId = purchaseTypeId)
        End Get
    End Property

    Public ReadOnly Property QuestionnaireRiskTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of QuestionnaireRiskType)
        Get
            Return m_QuestionnaireRiskTypes
        End Get
    End Property
    Public ReadOnly Property QuestionnaireRiskType(ByVal questionnaireRiskTypeId As Integer) As QuestionnaireRiskType
        Get
            ' Questionnaire risk types are looked up by QuestionnaireRiskTypeId within the list
            ' held in m_QuestionnaireRiskTypes, in the same way as every other single-item getter
            ' here.
            Return Me.QuestionnaireRiskTypes(False).ItemByKey(Function(i) i.QuestionnaireRiskTypeId = questionnaireRiskTypeId)
        End Get
    End Property

End Class
End Namespace
