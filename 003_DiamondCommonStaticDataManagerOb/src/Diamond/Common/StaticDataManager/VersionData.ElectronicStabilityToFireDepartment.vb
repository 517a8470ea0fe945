' Exposes version lookup lists held by VersionData as read-only properties, mostly in pairs. A
' plural property returns the stored InsCollection for one kind of type record. A singular
' property takes an integer id and passes that collection's ItemByKey a predicate matching the id.
' Most singular lookups read their plural partner with no arguments, so the default editMode of
' False applies; ExtendNonOwnershipRatingType forwards the caller's flag instead. Two plural names
' have overloads that narrow the list with InsCollection.Filter: extended-number-of-days types by
' coverage code and farm structure types by barn building category. The singular days-type lookup
' searches only that narrowed subset. None of these getters loads data, so the backing fields must
' already hold collections before a lookup dereferences them.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects.Utilities

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.OptionalFeatures
Imports Diamond.Common.StaticDataManager.Objects.VersionData

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
    Inherits DataObjectBase

#Region " Functions (public) "

    ''' <summary>
    ''' Returns m_ElectronicStabilityTypes as held, with no loading step in the getter. If the field
    ''' is still Nothing, the singular lookup below fails when it calls ItemByKey on it.
    ''' </summary>
    Public ReadOnly Property ElectronicStabilityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ElectronicStabilityType)
        Get
            Return m_ElectronicStabilityTypes
        End Get
    End Property

    Public ReadOnly Property ElectronicStabilityType(ByVal ElectronicStabilityTypeId As Integer) As ElectronicStabilityType
        Get
            ' The lambda parameter is written [ctype] because CType is a Visual Basic keyword, and
            ' the brackets turn it into an ordinary identifier. The bare ElectronicStabilityTypeId
            ' on the right binds to this property's parameter, while the left side reaches the
            ' element's member through [ctype]. A call with 4 therefore hands ItemByKey a test
            ' that is true for an element whose ElectronicStabilityTypeId is 4.
            Return ElectronicStabilityTypes.ItemByKey(Function([ctype]) [ctype].ElectronicStabilityTypeId = ElectronicStabilityTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Unlike its neighbours, this accessor declares no editMode parameter, so it is read as a
    ''' plain property.
    ''' </summary>
    Public ReadOnly Property ElevationGradeTypes As InsCollection(Of ElevationGradeType)
        Get
            Return m_ElevationGradeTypes
        End Get
    End Property

    Public ReadOnly Property ElevationGradeType(ByVal elevationGradeTypeId As Integer) As ElevationGradeType
        Get
            ' ItemByKey receives a predicate rather than a key value, so the match rule is exactly
            ' the equality written in this lambda.
            Return ElevationGradeTypes.ItemByKey(Function([ctype]) [ctype].ElevationGradeTypeId = elevationGradeTypeId)
        End Get
    End Property


    Public ReadOnly Property EmployeeTheftScheduleTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of EmployeeTheftScheduleType)
        Get
            Return m_EmployeeTheftScheduleTypes
        End Get
    End Property

    ''' <summary>
    ''' The parameter's lower-case spelling does not matter, because Visual Basic names are
    ''' case-insensitive and the lambda's right-hand side still resolves to this parameter.
    ''' </summary>
    Public ReadOnly Property EmployeeTheftScheduleType(ByVal employeeTheftScheduleTypeId As Integer) As EmployeeTheftScheduleType
        Get
            Return EmployeeTheftScheduleTypes.ItemByKey(Function([ctype]) [ctype].EmployeeTheftScheduleTypeId = employeeTheftScheduleTypeId)
        End Get
    End Property

    Public ReadOnly Property EmployerBusinessTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of EmployerBusinessType)
        Get
            Return m_EmployerBusinessTypes
        End Get
    End Property

    Public ReadOnly Property EmployerBusinessType(ByVal employerBusinessTypeId As Integer) As EmployerBusinessType
        Get
            Return EmployerBusinessTypes.ItemByKey(Function([ctype]) [ctype].EmployerBusinessTypeId = employerBusinessTypeId)
        End Get
    End Property

    Public ReadOnly Property EmploymentDurationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of EmploymentDurationType)
        Get
            Return m_EmploymentDurationTypes
        End Get
    End Property

    Public ReadOnly Property EmploymentDurationType(ByVal employmentDurationTypeId As Integer) As EmploymentDurationType
        Get
            ' This getter adds no check of its own on the id. What comes back for an id that no
            ' element carries is whatever ItemByKey returns for a predicate that never holds.
            Return EmploymentDurationTypes.ItemByKey(Function([ctype]) [ctype].EmploymentDurationTypeId = employmentDurationTypeId)
        End Get
    End Property

    Public ReadOnly Property EngineTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of EngineType)
        Get
            Return m_EngineTypes
        End Get
    End Property

    Public ReadOnly Property EngineType(ByVal engineTypeId As Integer) As EngineType
        Get
            ' A call such as EngineType(3) first reads EngineTypes with editMode defaulting to
            ' False. It then hands ItemByKey a predicate comparing each candidate's EngineTypeId
            ' with 3.
            Return EngineTypes.ItemByKey(Function([ctype]) [ctype].EngineTypeId = engineTypeId)
        End Get
    End Property

    Public ReadOnly Property EntityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of EntityType)
        Get
            Return m_EntityTypes
        End Get
    End Property

    Public ReadOnly Property EntityType(ByVal entityTypeId As Integer) As EntityType
        Get
            ' EntityTypes appears without parentheses. Visual Basic allows this for a property
            ' whose only parameter is optional, and the omitted editMode takes its default of
            ' False.
            Return EntityTypes.ItemByKey(Function([ctype]) [ctype].EntityTypeId = entityTypeId)
        End Get
    End Property

    Public ReadOnly Property ExceptedCauseOfLossTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExceptedCauseOfLossType)
        Get
            Return m_ExceptedCauseOfLossTypes
        End Get
    End Property

    Public ReadOnly Property ExceptedCauseOfLossType(ByVal exceptedCauseOfLossTypeId As Integer) As ExceptedCauseOfLossType
        Get
            Return ExceptedCauseOfLossTypes.ItemByKey(Function([ctype]) [ctype].ExceptedCauseOfLossTypeId = exceptedCauseOfLossTypeId)
        End Get
    End Property

    Public ReadOnly Property ExclusionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExclusionType)
        Get
            Return m_ExclusionTypes
        End Get
    End Property

    Public ReadOnly Property ExclusionType(ByVal exclusionTypeId As Integer) As ExclusionType
        Get
            Return ExclusionTypes.ItemByKey(Function([ctype]) [ctype].ExclusionTypeId = exclusionTypeId)
        End Get
    End Property

    Public ReadOnly Property ExhibitEMailTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExhibitEMailType)
        Get
            Return m_ExhibitEMailTypes
        End Get
    End Property

    Public ReadOnly Property ExhibitEMailType(ByVal exhibitEmailTypeId As Integer) As ExhibitEMailType
        Get
            ' The element member is spelled ExhibitEmailTypeId, while the class and collection use
            ' EMail. Visual Basic matches identifiers without regard to case, so both spellings
            ' name the same member.
            Return ExhibitEMailTypes.ItemByKey(Function([ctype]) [ctype].ExhibitEmailTypeId = exhibitEmailTypeId)
        End Get
    End Property

    Public ReadOnly Property ExhibitPhoneTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExhibitPhoneType)
        Get
            Return m_ExhibitPhoneTypes
        End Get
    End Property

    Public ReadOnly Property ExhibitPhoneType(ByVal exhibitPhoneTypeId As Integer) As ExhibitPhoneType
        Get
            Return ExhibitPhoneTypes.ItemByKey(Function([ctype]) [ctype].ExhibitPhoneTypeId = exhibitPhoneTypeId)
        End Get
    End Property

    Public ReadOnly Property ExperienceCredits(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExperienceCredit)
        Get
            Return m_ExperienceCredits
        End Get
    End Property

    Public ReadOnly Property ExperienceCredit(ByVal experienceCreditId As Integer) As ExperienceCredit
        Get
            Return ExperienceCredits.ItemByKey(Function([ctype]) [ctype].ExperienceCreditId = experienceCreditId)
        End Get
    End Property

    Public ReadOnly Property ExperienceRatingPeriodStatusTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExperienceRatingPeriodStatusType)
        Get
            Return m_ExperienceRatingPeriodStatusTypes
        End Get
    End Property

    Public ReadOnly Property ExperienceRatingPeriodStatusType(ByVal experienceRatingPeriodStatusTypeId As Integer) As ExperienceRatingPeriodStatusType
        Get
            ' Equality on ExperienceRatingPeriodStatusTypeId is the whole test, so two entries
            ' sharing an id cannot be told apart through this property.
            Return ExperienceRatingPeriodStatusTypes.ItemByKey(Function([ctype]) [ctype].ExperienceRatingPeriodStatusTypeId = experienceRatingPeriodStatusTypeId)
        End Get
    End Property

    Public ReadOnly Property ExperienceRatingPeriodTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExperienceRatingPeriodType)
        Get
            Return m_ExperienceRatingPeriodTypes
        End Get
    End Property

    Public ReadOnly Property ExperienceRatingPeriodType(ByVal experienceRatingPeriodTypeId As Integer) As ExperienceRatingPeriodType
        Get
            Return ExperienceRatingPeriodTypes.ItemByKey(Function([ctype]) [ctype].ExperienceRatingPeriodTypeId = experienceRatingPeriodTypeId)
        End Get
    End Property

    Public ReadOnly Property ExperienceRatingTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExperienceRatingType)
        Get
            Return m_ExperienceRatingTypes
        End Get
    End Property

    Public ReadOnly Property ExperienceRatingType(ByVal experienceRatingTypeId As Integer) As ExperienceRatingType
        Get
            Return ExperienceRatingTypes.ItemByKey(Function([ctype]) [ctype].ExperienceRatingTypeId = experienceRatingTypeId)
        End Get
    End Property

    ''' <summary>
    ''' The unfiltered list covers every coverage code and shares its name with the overload below,
    ''' so calls resolve by argument type. A lone Boolean is an exact match here and selects this
    ''' overload. A lone Integer is an exact match for the coverage-code overload and selects that
    ''' one instead.
    ''' </summary>
    Public ReadOnly Property ExtendedNumberofDaysTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExtendedNumberOfDaysType)
        Get
            Return m_ExtendedNumberofDaysTypes
        End Get
    End Property


    ''' <summary>
    ''' Narrows the full list to entries whose CoverageCodeId equals the given code, forwarding
    ''' editMode to the unfiltered overload. For example, given entries with coverage codes 10, 10
    ''' and 20, a call with 10 yields what Filter builds from the two matching entries.
    ''' </summary>
    Public ReadOnly Property ExtendedNumberofDaysTypes(ByVal coverageCodeId As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of ExtendedNumberOfDaysType)
        Get
            ' ExtendedNumberofDaysTypes(editMode) passes a Boolean, so it binds to the overload
            ' above and not back to this property; without that, the getter would call itself.
            Return ExtendedNumberofDaysTypes(editMode).Filter(Function([ctype]) [ctype].CoverageCodeId = coverageCodeId)
        End Get
    End Property

    ''' <summary>
    ''' An entry is identified by coverage code and id together. With coverageCodeId 20 and id 7, an
    ''' entry carrying CoverageCodeId 10 and id 7 lies outside the filtered set and cannot match.
    ''' </summary>
    Public ReadOnly Property ExtendedNumberofDaysType(ByVal coverageCodeId As Integer, ByVal extendedNumberOfDaysTypeId As Integer) As ExtendedNumberOfDaysType
        Get
            ' The Integer argument selects the filtering overload, where editMode falls back to
            ' False before the id predicate is applied to the subset.
            Return ExtendedNumberofDaysTypes(coverageCodeId).ItemByKey(Function([ctype]) [ctype].ExtendedNumberOfDaysTypeId = extendedNumberOfDaysTypeId)
        End Get
    End Property
    Public ReadOnly Property ExtendedPeriodOfIndemnityOptionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExtendedPeriodOfIndemnityOptionType)
        Get
            Return m_ExtendedPeriodOfIndemnityOptionTypes
        End Get
    End Property

    Public ReadOnly Property ExtendedPeriodOfIndemnityOptionType(ByVal extendedPeriodOfIndemnityOptionTypeId As Integer) As ExtendedPeriodOfIndemnityOptionType
        Get
            Return ExtendedPeriodOfIndemnityOptionTypes.ItemByKey(Function([ctype]) [ctype].ExtendedPeriodOfIndemnityOptionTypeId = extendedPeriodOfIndemnityOptionTypeId)
        End Get
    End Property

    Public ReadOnly Property ExtendedPeriodTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExtendedPeriodType)
        Get
            Return m_ExtendedPeriodTypes
        End Get
    End Property

    Public ReadOnly Property ExtendedPeriodType(ByVal extendedPeriodTypeId As Integer) As ExtendedPeriodType
        Get
            Return ExtendedPeriodTypes.ItemByKey(Function([ctype]) [ctype].ExtendedPeriodTypeId = extendedPeriodTypeId)
        End Get
    End Property

    Public ReadOnly Property ExtendFarmIncomeOptionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExtendFarmIncomeOptionType)
        Get
            Return m_ExtendFarmIncomeOptionTypes
        End Get
    End Property

    ''' <summary>
    ''' The key compared is the element member ExtendFarmIncomeOptionId, which lacks the word Type
    ''' found in the class and collection names. The lambda must name that member exactly as the
    ''' element class declares it.
    ''' </summary>
    Public ReadOnly Property ExtendFarmIncomeOptionType(ByVal extendfarmincomeoptionId As Integer) As ExtendFarmIncomeOptionType
        Get
            Return ExtendFarmIncomeOptionTypes.ItemByKey(Function([ctype]) [ctype].ExtendFarmIncomeOptionId = extendfarmincomeoptionId)
        End Get
    End Property
    Public ReadOnly Property ExtendNonOwnershipRatingTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of ExtendNonOwnershipRatingType)
        Get
            Return m_ExtendNonOwnershipRatingTypes
        End Get
    End Property

    ''' <summary>
    ''' Unlike most singular lookups here, this one accepts editMode itself, so callers choose the
    ''' flag used when the plural collection is read.
    ''' </summary>
    Public ReadOnly Property ExtendNonOwnershipRatingType(ByVal extendNonOwnershipRatingTypeId As Integer, Optional ByVal editMode As Boolean = False) As ExtendNonOwnershipRatingType
        Get
            ' editMode is passed through to the plural accessor, and ItemByKey then searches the
            ' collection that call returns.
            Return ExtendNonOwnershipRatingTypes(editMode).ItemByKey(Function([ctype]) [ctype].ExtendNonOwnershipRatingTypeId = extendNonOwnershipRatingTypeId)
        End Get
    End Property
    ''' <summary>
    ''' The element type is written with its Objects.VersionData qualifier. That namespace is also
    ''' imported at the top, so the qualified form names the same ExtentOfProtectionType class
    ''' explicitly.
    ''' </summary>
    Public ReadOnly Property ExtentOfProtectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.ExtentOfProtectionType)
        Get
            Return m_ExtentOfProtectionTypes
        End Get
    End Property

    Public ReadOnly Property ExtentOfProtectionType(ByVal ExtentOfProtectionTypeId As Integer) As Objects.VersionData.ExtentOfProtectionType
        Get
            ' The parameter is spelled exactly like the element member, but only
            ' [ctype].ExtentOfProtectionTypeId reaches the member. The bare name on the right of
            ' the equality is the parameter.
            Return ExtentOfProtectionTypes.ItemByKey(Function([ctype]) [ctype].ExtentOfProtectionTypeId = ExtentOfProtectionTypeId)
        End Get
    End Property

    Public ReadOnly Property FaithfulPerformanceOfDutyTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FaithfulPerformanceOfDutyType)
        Get
            Return m_FaithfulPerformanceOfDutyTypes
        End Get
    End Property


    Public ReadOnly Property FaithfulPerformanceOfDutyType(ByVal faithfulPerformanceOfDutyTypeId As Integer) As FaithfulPerformanceOfDutyType
        Get
            Return FaithfulPerformanceOfDutyTypes.ItemByKey(Function([ctype]) [ctype].FaithfulPerformanceOfDutyTypeId = faithfulPerformanceOfDutyTypeId)
        End Get
    End Property


    ''' <summary>
    ''' The element class is itself named FamilyUnits, so this accessor and its element type share a
    ''' name. In the lookup below, the bare FamilyUnits reads this property, not the class.
    ''' </summary>
    Public ReadOnly Property FamilyUnits(Optional ByVal editMode As Boolean = False) As InsCollection(Of FamilyUnits)
        Get
            Return m_FamilyUnits
        End Get
    End Property

    Public ReadOnly Property FamilyUnit(ByVal familyUnitsId As Integer) As FamilyUnits
        Get
            ' The singular accessor is named FamilyUnit but returns a FamilyUnits element, matched
            ' on that element's FamilyUnitsId.
            Return FamilyUnits.ItemByKey(Function([ctype]) [ctype].FamilyUnitsId = familyUnitsId)
        End Get
    End Property

    Public ReadOnly Property FarmTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmType)
        Get
            Return m_FarmTypes
        End Get
    End Property

    Public ReadOnly Property FarmType(ByVal farmTypeId As Integer) As FarmType
        Get
            ' FarmType(n) reads FarmTypes with the default flag and matches FarmTypeId against n.
            Return FarmTypes.ItemByKey(Function([ctype]) [ctype].FarmTypeId = farmTypeId)
        End Get
    End Property

    Public ReadOnly Property FarmConstructionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmConstructionType)
        Get
            Return m_FarmConstructionTypes
        End Get
    End Property

    Public ReadOnly Property FarmConstructionType(ByVal farmConstructionTypeId As Integer) As FarmConstructionType
        Get
            Return FarmConstructionTypes.ItemByKey(Function([ctype]) [ctype].FarmConstructionTypeId = farmConstructionTypeId)
        End Get
    End Property

    Public ReadOnly Property FarmDescriptionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmDescriptionType)
        Get
            Return m_FarmDescriptionTypes
        End Get
    End Property

    Public ReadOnly Property FarmDescriptionType(ByVal farmDescriptionTypeId As Integer) As FarmDescriptionType
        Get
            Return FarmDescriptionTypes.ItemByKey(Function([ctype]) [ctype].FarmDescriptionTypeId = farmDescriptionTypeId)
        End Get
    End Property


    Public ReadOnly Property FarmedByTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmedByType)
        Get
            Return m_FarmedByTypes
        End Get
    End Property

    Public ReadOnly Property FarmedByType(ByVal farmedByTypeId As Integer) As FarmedByType
        Get
            ' The equality compares FarmedByTypeId on the element with the farmedByTypeId
            ' parameter, which differ only in case and are resolved by position: member access on
            ' the left, parameter on the right.
            Return FarmedByTypes.ItemByKey(Function([ctype]) [ctype].FarmedByTypeId = farmedByTypeId)
        End Get
    End Property

    Public ReadOnly Property FarmProtectionClassTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmProtectionClassType)
        Get
            Return m_FarmProtectionClassTypes
        End Get
    End Property

    Public ReadOnly Property FarmProtectionClassType(ByVal farmProtectionClassTypeId As Integer) As FarmProtectionClassType
        Get
            Return FarmProtectionClassTypes.ItemByKey(Function([ctype]) [ctype].FarmProtectionClassTypeId = farmProtectionClassTypeId)
        End Get
    End Property


    Public ReadOnly Property FarmSizeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmSizeType)
        Get
            Return m_FarmSizeTypes
        End Get
    End Property

    Public ReadOnly Property FarmSizeType(ByVal farmSizeTypeId As Integer) As FarmSizeType
        Get
            Return FarmSizeTypes.ItemByKey(Function([ctype]) [ctype].FarmSizeTypeId = farmSizeTypeId)
        End Get
    End Property

    Public ReadOnly Property FarmStructureTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmStructureType)
        Get
            Return m_FarmStructureTypes
        End Get
    End Property

    ''' <summary>
    ''' This lookup ignores FarmBarnBuildingCategoryId and searches every farm structure type. The
    ''' ExtendedNumberofDaysType lookup, by contrast, searches only within one coverage code.
    ''' </summary>
    Public ReadOnly Property FarmStructureType(ByVal farmstructuretypeId As Integer) As FarmStructureType
        Get
            Return FarmStructureTypes.ItemByKey(Function([ctype]) [ctype].FarmStructureTypeId = farmstructuretypeId)
        End Get
    End Property

    ''' <summary>
    ''' The category is taken as Short. A lone Short argument is an exact match here, while the
    ''' Boolean overload would need a conversion, so such a call selects this filter.
    ''' </summary>
    Public ReadOnly Property FarmStructureTypes(ByVal farmBarnBuildingCategoryId As Short, Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmStructureType)
        Get
            ' The lambda parameter is named farmType, so inside the lambda that name means the
            ' FarmStructureType element, not this class's FarmType property. With elements in
            ' categories 1, 2 and 2, a call with 2 keeps the last two.
            Return FarmStructureTypes(editMode).Filter(Function(farmType) farmType.FarmBarnBuildingCategoryId = farmBarnBuildingCategoryId)
        End Get
    End Property

    Public ReadOnly Property FarmUseCodeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FarmUseCodeType)
        Get
            Return m_FarmUseCodeTypes
        End Get
    End Property

    Public ReadOnly Property FarmUseCodeType(ByVal farmUseCodeTypeId As Integer) As FarmUseCodeType
        Get
            Return FarmUseCodeTypes.ItemByKey(Function([ctype]) [ctype].FarmUseCodeTypeId = farmUseCodeTypeId)
        End Get
    End Property

    Public ReadOnly Property FellowEmployeeCoverageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FellowEmployeeCoverageType)
        Get
            Return m_FellowEmployeeCoverageTypes
        End Get
    End Property

    Public ReadOnly Property FellowEmployeeCoverageType(ByVal fellowEmployeeCoverageTypeId As Integer) As FellowEmployeeCoverageType
        Get
            ' The match is on FellowEmployeeCoverageTypeId, read through the default-flag
            ' collection like the other single-argument lookups.
            Return FellowEmployeeCoverageTypes.ItemByKey(Function([ctype]) [ctype].FellowEmployeeCoverageTypeId = fellowEmployeeCoverageTypeId)
        End Get
    End Property


    Public ReadOnly Property FilingActionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FilingActionType)
        Get
            Return m_FilingActionTypes
        End Get
    End Property

    Public ReadOnly Property FilingActionType(ByVal filingActionTypeId As Integer) As FilingActionType
        Get
            Return FilingActionTypes.ItemByKey(Function([ctype]) [ctype].FilingActionTypeId = filingActionTypeId)
        End Get
    End Property

    Public ReadOnly Property FilingRequiredTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FilingRequiredType)
        Get
            Return m_FilingRequiredTypes
        End Get
    End Property

    Public ReadOnly Property FilingRequiredType(ByVal filingRequiredTypeId As Integer) As FilingRequiredType
        Get
            ' FilingRequiredType(n) never filters first; it applies the id predicate directly to
            ' the full FilingRequiredTypes collection.
            Return FilingRequiredTypes.ItemByKey(Function([ctype]) [ctype].FilingRequiredTypeId = filingRequiredTypeId)
        End Get
    End Property


    Public ReadOnly Property FilingStatusTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FilingStatusType)
        Get
            Return m_FilingStatusTypes
        End Get
    End Property

    Public ReadOnly Property FilingStatusType(ByVal filingStatusTypeId As Integer) As FilingStatusType
        Get
            Return FilingStatusTypes.ItemByKey(Function([ctype]) [ctype].FilingStatusTypeId = filingStatusTypeId)
        End Get
    End Property

    Public ReadOnly Property FireAlarmTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FireAlarmType)
        Get
            Return m_FireAlarmTypes
        End Get
    End Property

    Public ReadOnly Property FireAlarmType(ByVal firealarmtypeId As Integer) As FireAlarmType
        Get
            ' The parameter firealarmtypeId is compared with the element's FireAlarmTypeId. Case
            ' is not significant in Visual Basic, so the lower-case parameter spelling changes
            ' nothing.
            Return FireAlarmTypes.ItemByKey(Function([ctype]) [ctype].FireAlarmTypeId = firealarmtypeId)
        End Get
    End Property

    Public ReadOnly Property FireBurglarAlarmTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FireBurglarAlarmType)
        Get
            Return m_FireBurglarAlarmTypes
        End Get
    End Property


    Public ReadOnly Property FireBurglarAlarmType(ByVal fireBurglarAlarmTypeId As Integer) As FireBurglarAlarmType
        Get
            ' The fire and burglar alarm list is a separate collection from FireAlarmTypes. An id
            ' found here is looked up only among FireBurglarAlarmType entries.
            Return FireBurglarAlarmTypes.ItemByKey(Function([ctype]) [ctype].FireBurglarAlarmTypeId = fireBurglarAlarmTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Returns m_FireDepartmentDistanceTypes as it stands at the moment of the read. A result
    ''' obtained earlier still refers to whatever the field held then, so a later reassignment of
    ''' the field is not seen through it.
    ''' </summary>
    Public ReadOnly Property FireDepartmentDistanceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of FireDepartmentDistanceType)
        Get
            Return m_FireDepartmentDistanceTypes
        End Get
    End Property

#End Region


#Region " Functions (private) "

#End Region

End Class
End Namespace
