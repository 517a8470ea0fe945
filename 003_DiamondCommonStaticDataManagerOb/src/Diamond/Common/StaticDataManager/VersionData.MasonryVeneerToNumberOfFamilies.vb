' Serves versioned static reference lists and single-entry lookups for the M and N groups of this
' partial class. List properties hand back collections held in fields, and singular properties
' find one entry through ItemByKey with a predicate on its key. Control runs from a singular
' lookup to its list property, or straight to the field, and then into ItemByKey, so an entry can
' be found only once the field holds data. Filtered overloads fetch the full list and narrow it
' with Filter before matching a key. Modifier options and types pass through
' Support.StaticDataConfigurationGetValues with a user category and SystemData, and two MIB lists
' are created empty on first read.
Option Strict On
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.SystemConstants
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Logging
Imports Diamond.Common.Objects.Operations
Imports Diamond.Common.Services
Imports Diamond.Common.Services.ExceptionManagement

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
    Inherits DataObjectBase

#Region "Static Data Public Collection Properties"

#Region "M"

    Public ReadOnly Property MasonryVeneerLimitationPercentageType(masonryVeneerLimitationPercentageTypeId As Integer) As Objects.VersionData.MasonryVeneerLimitationPercentageType
        Get
            ' Finds one entry by handing ItemByKey a predicate on
            ' MasonryVeneerLimitationPercentageTypeId. ItemByKey, not this getter, decides what
            ' comes back for an id with no match, and the same holds for every singular lookup
            ' below.
            Return Me.MasonryVeneerLimitationPercentageTypes.ItemByKey(Function(x) x.MasonryVeneerLimitationPercentageTypeId = masonryVeneerLimitationPercentageTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Returns the field's current reference without creating a collection, unlike the MIB list
    ''' getters. The result is therefore only as populated as the class has made
    ''' m_MedicalPaymentsTypes.
    ''' </summary>
    Public ReadOnly Property MedicalPaymentsTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MedicalPaymentsType)
        Get
            Return m_MedicalPaymentsTypes
        End Get
    End Property

    Public ReadOnly Property MedicalPaymentsType(medicalPaymentsTypeId As Integer) As Objects.VersionData.MedicalPaymentsType
        Get
            ' Reads through the list property rather than the field, so any change to how
            ' MedicalPaymentsTypes obtains its collection also changes this lookup.
            Return Me.MedicalPaymentsTypes.ItemByKey(Function(x) x.MedicalPaymentsTypeId = medicalPaymentsTypeId)
        End Get
    End Property

    Public ReadOnly Property MetroRequestTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MetroRequestType)
        Get
            Return m_MetroRequestTypes
        End Get
    End Property

    Public ReadOnly Property MetroRequestType(metroRequestTypeId As Integer) As Objects.VersionData.MetroRequestType
        Get
            Return Me.MetroRequestTypes.ItemByKey(Function(x) x.MetroRequestTypeId = metroRequestTypeId)
        End Get
    End Property

    Public ReadOnly Property MIBReportTypes As InsCollection(Of Objects.VersionData.MIBReportType)
        Get
            ' Lazy creation: the first read stores a new empty collection in the field. This
            ' getter therefore never returns Nothing, and later reads return that same instance,
            ' including any items added to it afterwards.
            If m_MIBReportTypes Is Nothing Then
                m_MIBReportTypes = New InsCollection(Of Objects.VersionData.MIBReportType)()
            End If
            Return m_MIBReportTypes
        End Get
    End Property

    ''' <summary>
    ''' Because the search goes through MIBReportTypes, calling this before any report types are
    ''' loaded searches an empty collection rather than a Nothing reference. The argument is
    ''' compared with MIBReportTypeId on each item.
    ''' </summary>
    Public ReadOnly Property MIbReportType(mibReportTypeId As Integer) As Objects.VersionData.MIBReportType
        Get
            Return MIBReportTypes.ItemByKey(Function(x) x.MIBReportTypeId = mibReportTypeId)
        End Get
    End Property

    Public ReadOnly Property MIBSupplementTypes As InsCollection(Of Objects.VersionData.MIBSupplementType)
        Get
            ' Same lazy pattern as MIBReportTypes: an empty collection is created on first access
            ' and kept for every later read.
            If m_MIBSupplementTypes Is Nothing Then
                m_MIBSupplementTypes = New InsCollection(Of Objects.VersionData.MIBSupplementType)()
            End If
            Return m_MIBSupplementTypes
        End Get
    End Property

    ''' <summary>
    ''' The parameter is named mibSupplementId but is matched against MIBSupplementTypeId on each
    ''' item.
    ''' </summary>
    Public ReadOnly Property MIBSupplementType(mibSupplementId As Integer) As Objects.VersionData.MIBSupplementType
        Get
            Return MIBSupplementTypes.ItemByKey(Function(x) x.MIBSupplementTypeId = mibSupplementId)
        End Get
    End Property

    Public ReadOnly Property MileageRangeTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MileageRangeType)
        Get
            Return m_MileageRangeTypes
        End Get
    End Property

    Public ReadOnly Property MileageRangeType(mileageRangeTypeId As Integer) As Objects.VersionData.MileageRangeType
        Get
            Return Me.MileageRangeTypes.ItemByKey(Function(x) x.MileageRangeTypeId = mileageRangeTypeId)
        End Get
    End Property

    Public ReadOnly Property MilitaryTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MilitaryType)
        Get
            Return m_MilitaryTypes
        End Get
    End Property

    Public ReadOnly Property MilitaryType(MilitaryTypeId As Integer) As Objects.VersionData.MilitaryType
        Get
            ' VB ignores case, so inside the lambda x.MilitaryTypeId is the item's member while
            ' the bare MilitaryTypeId is this property's parameter. Only the x. qualification
            ' keeps the two apart, so it must stay if the parameter is renamed or the lambda
            ' rewritten.
            Return Me.MilitaryTypes.ItemByKey(Function(x) x.MilitaryTypeId = MilitaryTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Unfiltered list holding entries for every coverage code; the two overloads below narrow it.
    ''' </summary>
    Public ReadOnly Property MinimumPercentageRentedUsedTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MinimumPercentageRentedUsedType)
        Get
            Return m_MinimumPercentageRentedUsedTypes
        End Get
    End Property

    ''' <summary>
    ''' Fetches the full list through the one-argument overload with the same edit-mode flag, then
    ''' keeps only entries whose CoverageCodeId equals the argument. For example, coverage code 7
    ''' leaves only items whose CoverageCodeId is 7, and a code with no entries yields whatever
    ''' Filter returns when nothing matches.
    ''' </summary>
    Public ReadOnly Property MinimumPercentageRentedUsedTypes(coverageCodeId As Integer, Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MinimumPercentageRentedUsedType)
        Get
            Return Me.MinimumPercentageRentedUsedTypes(editMode).Filter(Function(minimumPercentageRentedUsedType) minimumPercentageRentedUsedType.CoverageCodeId = coverageCodeId)
        End Get
    End Property

    Public ReadOnly Property MinimumPercentageRentedUsedType(coverageCodeId As Integer, minimumPercentageRentedUsedTypeId As Integer) As Objects.VersionData.MinimumPercentageRentedUsedType
        Get
            ' Matches the id only inside the coverage-code subset, so an entry is found only when
            ' both keys agree. Coverage code 7 with id 3 skips an item with id 3 under coverage
            ' code 8. The list is fetched with the default edit-mode flag.
            Return Me.MinimumPercentageRentedUsedTypes(coverageCodeId).ItemByKey(Function(x) x.MinimumPercentageRentedUsedTypeId = minimumPercentageRentedUsedTypeId)
        End Get
    End Property

    Public ReadOnly Property MiningPropertiesBusinessIncomeTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MiningPropertiesBusinessIncomeType)
        Get
            Return m_MiningPropertiesBusinessIncomeTypes
        End Get
    End Property

    Public ReadOnly Property MiningPropertiesBusinessIncomeType(miningPropertiesBusinessIncomeTypeId As Integer) As Objects.VersionData.MiningPropertiesBusinessIncomeType
        Get
            Return Me.MiningPropertiesBusinessIncomeTypes.ItemByKey(Function(x) x.MiningPropertiesBusinessIncomeTypeId = miningPropertiesBusinessIncomeTypeId)
        End Get
    End Property

    Public ReadOnly Property MinorSurchargeTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MinorSurchargeType)
        Get
            Return m_MinorSurchargeTypes
        End Get
    End Property

    Public ReadOnly Property MinorSurchargeType(minorSurchargeTypeId As Integer) As Objects.VersionData.MinorSurchargeType
        Get
            Return Me.MinorSurchargeTypes.ItemByKey(Function(x) x.MinorSurchargeTypeId = minorSurchargeTypeId)
        End Get
    End Property

    Public ReadOnly Property MiscellaneousLiabilityTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MiscellaneousLiabilityType)
        Get
            Return m_MiscellaneousLiabilityTypes
        End Get
    End Property

    ''' <summary>
    ''' The parameter miscLiabilityTypeId is matched against MiscellaneousLiabilityTypeId on each
    ''' item.
    ''' </summary>
    Public ReadOnly Property MiscellaneousLiabilityType(miscLiabilityTypeId As Integer) As Objects.VersionData.MiscellaneousLiabilityType
        Get
            Return Me.MiscellaneousLiabilityTypes.ItemByKey(Function(x) x.MiscellaneousLiabilityTypeId = miscLiabilityTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileFarmTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileFarmType)
        Get
            Return m_MobileFarmTypes
        End Get
    End Property

    Public ReadOnly Property MobileFarmType(mobileFarmId As Integer) As Objects.VersionData.MobileFarmType
        Get
            ' The key compared is MobileFarmId on each item, not a member ending in TypeId.
            Return Me.MobileFarmTypes.ItemByKey(Function(x) x.MobileFarmId = mobileFarmId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeContentsCoverageTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileHomeContentsCoverageType)
        Get
            Return m_MobileHomeContentsCoverageTypes
        End Get
    End Property

    Public ReadOnly Property MobileHomeContentsCoverageType(mobileHomeContentsCoverageTypeId As Integer) As Objects.VersionData.MobileHomeContentsCoverageType
        Get
            Return Me.MobileHomeContentsCoverageTypes.ItemByKey(Function(x) x.MobileHomeContentsCoverageTypeId = mobileHomeContentsCoverageTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeCookingLocations(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileHomeCookingLocation)
        Get
            Return m_MobileHomeCookingLocations
        End Get
    End Property

    ''' <summary>
    ''' Named as a type lookup, but it returns a MobileHomeCookingLocation, matching the argument
    ''' against MobileHomeCookingLocationId.
    ''' </summary>
    Public ReadOnly Property MobileHomeCookingLocationType(mobilehomecookinglocationTypeId As Integer) As Objects.VersionData.MobileHomeCookingLocation
        Get
            Return Me.MobileHomeCookingLocations.ItemByKey(Function(x) x.MobileHomeCookingLocationId = mobilehomecookinglocationTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeExteriorConstructionTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileHomeExteriorConstructionType)
        Get
            Return m_MobileHomeExteriorConstructionTypes
        End Get
    End Property

    Public ReadOnly Property MobileHomeExteriorConstructionType(mobilehomeexteriorconstructionTypeId As Integer) As Objects.VersionData.MobileHomeExteriorConstructionType
        Get
            Return Me.MobileHomeExteriorConstructionTypes.ItemByKey(Function(x) x.MobileHomeExteriorConstructionTypeId = mobilehomeexteriorconstructionTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeFoundationConstructionTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileHomeFoundationConstructionType)
        Get
            Return m_MobileHomeFoundationConstructionTypes
        End Get
    End Property

    Public ReadOnly Property MobileHomeFoundationConstructionType(mobilehomefoundationconstructionTypeId As Integer) As Objects.VersionData.MobileHomeFoundationConstructionType
        Get
            Return Me.MobileHomeFoundationConstructionTypes.ItemByKey(Function(x) x.MobileHomeFoundationConstructionTypeId = mobilehomefoundationconstructionTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeSkirtTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileHomeSkirtType)
        Get
            Return m_MobileHomeSkirtTypes
        End Get
    End Property

    Public ReadOnly Property MobileHomeSkirtType(mobileHomeSkirtTypeId As Integer) As Objects.VersionData.MobileHomeSkirtType
        Get
            Return Me.MobileHomeSkirtTypes.ItemByKey(Function(x) x.MobileHomeSkirtTypeId = mobileHomeSkirtTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeTieDownTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileHomeTieDownType)
        Get
            Return m_MobileHomeTieDownTypes
        End Get
    End Property

    Public ReadOnly Property MobileHomeTieDownType(mobileHomeTieDownTypeId As Integer) As Objects.VersionData.MobileHomeTieDownType
        Get
            Return Me.MobileHomeTieDownTypes.ItemByKey(Function(x) x.MobileHomeTieDownTypeId = mobileHomeTieDownTypeId)
        End Get
    End Property

    Public ReadOnly Property MobileHomeWiringTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MobileHomeWiringType)
        Get
            Return m_MobileHomeWiringTypes
        End Get
    End Property

    Public ReadOnly Property MobileHomeWiringType(mobileHomeWiringTypeId As Integer) As Objects.VersionData.MobileHomeWiringType
        Get
            Return Me.MobileHomeWiringTypes.ItemByKey(Function(x) x.MobileHomeWiringTypeId = mobileHomeWiringTypeId)
        End Get
    End Property

    Public ReadOnly Property ModifierOptions(Optional editMode As Boolean = False, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As InsCollection(Of Objects.VersionData.ModifierOption)
        Get
            ' The stored options are not returned directly.
            ' Support.StaticDataConfigurationGetValues receives the field, the optional
            ' configuration, the ModifierOption configuration type, this object's UserCategoryId
            ' and its SystemData, and its result is returned unchanged.
            Return Support.StaticDataConfigurationGetValues(m_ModifierOptions, staticDataConfiguration, Enums.StaticDataConfigurationType.ModifierOption, UserCategoryId, Me.SystemData)
        End Get
    End Property

    Public ReadOnly Property ModifierOptions(modifierGroupId As Integer, modifierLevelId As Integer, modifierTypeId As Integer, Optional editMode As Boolean = False, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As InsCollection(Of Objects.VersionData.ModifierOption)
        Get
            ' An option stays only if its group, level and type ids all equal the arguments. The
            ' configuration is passed on, so the narrowing works on the configured list, not the
            ' raw field.
            Return Me.ModifierOptions(editMode, staticDataConfiguration).Filter(Function(modifierOption) modifierOption.ModifierGroupId = modifierGroupId AndAlso modifierOption.ModifierLevelId = modifierLevelId AndAlso modifierOption.ModifierTypeId = modifierTypeId)
        End Get
    End Property

    Public ReadOnly Property ModifierOption(modifierGroupId As Integer, modifierLevelId As Integer, modifierTypeId As Integer, modifierOptionId As Integer, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Objects.VersionData.ModifierOption
        Get
            ' A named argument lets editMode take its default while the configuration still
            ' reaches the filtered overload. The option id is matched only inside the group, level
            ' and type subset, so the same option id under another modifier type is not returned.
            Return Me.ModifierOptions(modifierGroupId, modifierLevelId, modifierTypeId, staticDataConfiguration:=staticDataConfiguration).ItemByKey(Function(x) x.ModifierOptionId = modifierOptionId)
        End Get
    End Property

    Public ReadOnly Property ModifierTypes(Optional editMode As Boolean = False, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing, Optional composerDesignerSystemData As SystemData = Nothing) As InsCollection(Of Objects.VersionData.ModifierType)
        Get
            'If a system data object is passed into this public method retrive data for the versioned user category instead of the user category of the data object instantiating this collection. 
            ' This is needed specifically for the UIModel as this data object is instantiated with User Category of Diamond. This is NOT the case when this method is accessed through all of the composers, which all pass Nothing for the optional system data parameter. Composers simply access their data objects vs the UI Model does not
            Dim userCategoryToRetrieveStaticDataFor As Integer = If(composerDesignerSystemData Is Nothing, UserCategoryId, composerDesignerSystemData.UserCategoryId)

            ' The user category and the SystemData always come from the same source. When
            ' composerDesignerSystemData is given, its own UserCategoryId and the object itself
            ' are passed; otherwise this object's UserCategoryId and Me.SystemData are passed, so
            ' the two never come from different objects.
            Return Support.StaticDataConfigurationGetValues(m_ModifierTypes, staticDataConfiguration, Enums.StaticDataConfigurationType.ModifierType, userCategoryToRetrieveStaticDataFor, If(composerDesignerSystemData Is Nothing, Me.SystemData, composerDesignerSystemData))
        End Get
    End Property

    Public ReadOnly Property ModifierTypes(modifierLevelId As Integer, Optional editMode As Boolean = False, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing, Optional composerDesignerSystemData As SystemData = Nothing) As InsCollection(Of Objects.VersionData.ModifierType)
        Get
            ' Narrows the configured list to one modifier level and forwards the optional system
            ' data, so a caller's user category still applies before the filter.
            Return Me.ModifierTypes(editMode, staticDataConfiguration, composerDesignerSystemData).Filter(Function(modifierType) modifierType.ModifierLevelId = modifierLevelId)
        End Get
    End Property

    Public ReadOnly Property ModifierTypes(modifierLevelId As Integer, modifierGroupId As Integer, Optional editMode As Boolean = False, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing, Optional composerDesignerSystemData As SystemData = Nothing) As InsCollection(Of Objects.VersionData.ModifierType)
        Get
            ' Requires both level and group to match. For example, level 2 with group 5 keeps an
            ' item only when its ModifierLevelId is 2 and its ModifierGroupId is 5.
            Return Me.ModifierTypes(editMode, staticDataConfiguration, composerDesignerSystemData).Filter(Function(modifierType) modifierType.ModifierLevelId = modifierLevelId AndAlso modifierType.ModifierGroupId = modifierGroupId)
        End Get
    End Property

    Public ReadOnly Property ModifierType(modifierTypeId As Integer, modifierLevelId As Integer, modifierGroupId As Integer, parentModifierTypeId As Integer, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Objects.VersionData.ModifierType
        Get
            ' Matches on four keys, including the parent type, so the same type id under a
            ' different parent is a different entry. No composerDesignerSystemData is forwarded,
            ' so this lookup resolves against this object's own user category and SystemData.
            Return Me.ModifierTypes(staticDataConfiguration:=staticDataConfiguration).ItemByKey(Function(x) x.ModifierTypeId = modifierTypeId AndAlso x.ModifierLevelId = modifierLevelId AndAlso x.ModifierGroupId = modifierGroupId AndAlso x.ParentModifierTypeId = parentModifierTypeId)
        End Get
    End Property

    Public ReadOnly Property ModifierType(modifierTypeId As Integer, Optional staticDataConfiguration As Objects.StaticDataConfiguration = Nothing) As Objects.VersionData.ModifierType
        Get
            ' Only ModifierTypeId is checked, across every level, group and parent. When several
            ' entries share that id, ItemByKey decides which one comes back, not this code. Like
            ' the four-key overload, it uses this object's own user category and SystemData.
            Return Me.ModifierTypes(staticDataConfiguration:=staticDataConfiguration).ItemByKey(Function(x) x.ModifierTypeId = modifierTypeId)
        End Get
    End Property

    Public ReadOnly Property MonthlyPeriodTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MonthlyPeriodType)
        Get
            Return m_MonthlyPeriodTypes
        End Get
    End Property

    Public ReadOnly Property MonthlyPeriodType(monthlyPeriodTypeId As Integer) As Objects.VersionData.MonthlyPeriodType
        Get
            Return Me.MonthlyPeriodTypes.ItemByKey(Function(x) x.MonthlyPeriodTypeId = monthlyPeriodTypeId)
        End Get
    End Property

    Public ReadOnly Property MotorTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MotorType)
        Get
            Return m_MotorTypes
        End Get
    End Property

    Public ReadOnly Property MotorType(motorTypeId As Integer) As Objects.VersionData.MotorType
        Get
            Return Me.MotorTypes.ItemByKey(Function(x) x.MotorTypeId = motorTypeId)
        End Get
    End Property

    Public ReadOnly Property MotorUseTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MotorUseType)
        Get
            Return m_MotorUseTypes
        End Get
    End Property

    Public ReadOnly Property MotorUseType(motorUseTypeId As Integer) As Objects.VersionData.MotorUseType
        Get
            Return Me.MotorUseTypes.ItemByKey(Function(x) x.MotorUseTypeId = motorUseTypeId)
        End Get
    End Property

    Public ReadOnly Property MultipleInsuranceCoverageTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.MultipleInsuranceCoverageType)
        Get
            Return m_MultipleInsuranceCoverageTypes
        End Get
    End Property

    ''' <summary>
    ''' The key arrives as a Byte rather than an Integer as in the other lookups. Under Option
    ''' Strict On, callers holding an Integer id must convert it explicitly before calling.
    ''' </summary>
    Public ReadOnly Property MultipleInsuranceCoverageType(MultipleInsuranceCoverageTypeId As Byte) As Objects.VersionData.MultipleInsuranceCoverageType
        Get
            ' Searches m_MultipleInsuranceCoverageTypes directly rather than through the list
            ' property. The two reach the same collection only because the list getter returns the
            ' field unchanged.
            Return m_MultipleInsuranceCoverageTypes.ItemByKey(Function(x) x.MultipleInsuranceCoverageTypeId =
                                                                                                      MultipleInsuranceCoverageTypeId)
        End Get
    End Property

    Public ReadOnly Property NamedInsuredsBusinessTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NamedInsuredsBusinessType)
        Get
            Return m_NamedInsuredsBusinessTypes
        End Get
    End Property

    Public ReadOnly Property NamedInsuredsBusinessType(namedInsuredsBusinessTypeId As Integer) As Objects.VersionData.NamedInsuredsBusinessType
        Get
            Return Me.NamedInsuredsBusinessTypes.ItemByKey(Function(x) x.NamedInsuredsBusinessTypeId = namedInsuredsBusinessTypeId)
        End Get
    End Property

    Public ReadOnly Property NavigationalLimitTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NavigationalLimitType)
        Get
            Return m_NavigationalLimitTypes
        End Get
    End Property

    Public ReadOnly Property NavigationalLimitType(navigationallimittypeId As Integer) As Objects.VersionData.NavigationalLimitType
        Get
            Return Me.NavigationalLimitTypes.ItemByKey(Function(x) x.NavigationalLimitTypeId = navigationallimittypeId)
        End Get
    End Property

    Public ReadOnly Property NCIUATypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NCIUAType)
        Get
            Return m_NCIUATypes
        End Get
    End Property

    Public ReadOnly Property NCIUAType(nCIUATypeId As Integer) As Objects.VersionData.NCIUAType
        Get
            ' nCIUATypeId and NCIUATypeId are the same name to VB, so the x. prefix is what
            ' separates the item's member from the parameter here.
            Return Me.NCIUATypes.ItemByKey(Function(x) x.NCIUATypeId = nCIUATypeId)
        End Get
    End Property

    Public ReadOnly Property NonBoundErrors(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NonBoundError)
        Get
            Return m_NonBoundErrors
        End Get
    End Property

    Public ReadOnly Property NonBoundError(nonBoundErrorId As Integer) As Objects.VersionData.NonBoundError
        Get
            Return Me.NonBoundErrors.ItemByKey(Function(x) x.NonBoundErrorId = nonBoundErrorId)
        End Get
    End Property

    Public ReadOnly Property NumberInHouseholdTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberInHouseholdType)
        Get
            Return m_NumberInHouseholdTypes
        End Get
    End Property

    Public ReadOnly Property NumberInHouseholdType(NumberInHouseholdTypeId As Integer) As Objects.VersionData.NumberInHouseholdType
        Get
            ' As in MilitaryType, x.NumberInHouseholdTypeId is the item's member and the bare name
            ' is the parameter.
            Return Me.NumberInHouseholdTypes.ItemByKey(Function(x) x.NumberInHouseholdTypeId = NumberInHouseholdTypeId)
        End Get
    End Property

    Public ReadOnly Property NumberOfChimneysTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberOfChimneysType)
        Get
            Return m_NumberOfChimneysTypes
        End Get
    End Property

    Public ReadOnly Property NumberOfChimneysType(numberOfChimneysTypeId As Integer) As Objects.VersionData.NumberOfChimneysType
        Get
            Return Me.NumberOfChimneysTypes.ItemByKey(Function(x) x.NumberOfChimneysTypeId = numberOfChimneysTypeId)
        End Get
    End Property

    Public ReadOnly Property NumberOfDaysTypes(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberOfDaysType)
        Get
            Return m_NumberOfDaysTypes
        End Get
    End Property

    Public ReadOnly Property NumberOfDaysType(numberOfDaysTypeId As Integer) As Objects.VersionData.NumberOfDaysType
        Get
            Return Me.NumberOfDaysTypes.ItemByKey(Function(x) x.NumberOfDaysTypeId = numberOfDaysTypeId)
        End Get
    End Property

    ''' <summary>
    ''' The list property carries a doubled s in its name. The singular NumberOfFamilies lookup
    ''' below reads through it, so renaming one means updating the other.
    ''' </summary>
    Public ReadOnly Property NumberOfFamiliess(Optional editMode As Boolean = False) As InsCollection(Of Objects.VersionData.NumberOfFamilies)
        Get
            Return m_NumberOfFamiliess
        End Get
    End Property

    Public ReadOnly Property NumberOfFamilies(numberOfFamiliesId As Integer) As Objects.VersionData.NumberOfFamilies
        Get
            ' The extra parentheses around the lambda only group it and do not change the match on
            ' NumberOfFamiliesId.
            Return Me.NumberOfFamiliess.ItemByKey((Function(x) x.NumberOfFamiliesId = numberOfFamiliesId))
        End Get
    End Property

#End Region

#End Region

End Class
End Namespace
