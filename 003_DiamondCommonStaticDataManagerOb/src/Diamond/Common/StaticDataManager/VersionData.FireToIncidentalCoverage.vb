Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects


Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class VersionData
    Inherits DataObjectBase


#Region "Foundation"


#Region "FireDepartmentDistanceType"

    ''' <summary>
    ''' Every single-item lookup in this file has this shape. It searches the full list through its
    ''' list property, matching Id, so it always reads the same collection that the list property
    ''' returns.
    ''' </summary>
    Public ReadOnly Property FireDepartmentDistanceType(ByVal fireDepartmentDistanceId As Integer) As Objects.VersionData.FireDepartmentDistanceType
        Get
            ' The lambda captures fireDepartmentDistanceId and compares it with Integer equality
            ' against each entry's FireDepartmentDistanceId. The getter does no range or sign
            ' check, so 0 or a negative id goes to the search unchanged.
            Return FireDepartmentDistanceTypes().ItemByKey(Function(d) d.FireDepartmentDistanceId = fireDepartmentDistanceId)
        End Get
    End Property

#End Region

#Region "FireDistrictName"

    ''' <summary>
    ''' The editMode argument is not read, so True and False return the same stored list. The same
    ''' holds for every list property below that takes this argument.
    ''' </summary>
    Public ReadOnly Property FireDistrictNames(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.FireDistrictName)
        Get
            ' The getter hands back whatever m_FireDistrictNames holds at the moment of the call.
            ' There is no null guard or sort here, so if the field was never set, Nothing reaches
            ' the caller and also reaches FireDistrictName's search.
            Return m_FireDistrictNames
        End Get
    End Property

    ''' <summary>
    ''' The key compared is FireDistrictNameId. Passing an id from another list, such as a fire
    ''' department distance id, is not rejected here. It is simply searched for among the district
    ''' names.
    ''' </summary>
    Public ReadOnly Property FireDistrictName(ByVal fireDistrictNameId As Integer) As Objects.VersionData.FireDistrictName
        Get
            ' The lookup calls the list property with no argument, so editMode keeps its default
            ' of False. Since editMode has no effect, the lookup still sees the whole list.
            Return FireDistrictNames().ItemByKey(Function(d) d.FireDistrictNameId = fireDistrictNameId)
        End Get
    End Property

#End Region

#Region "FireHydrantDistance"

    ''' <summary>
    ''' The field is returned as is, with no filtering. This getter is the only path
    ''' FireHydrantDistance uses to reach the data, so a change made here also changes what that
    ''' lookup can find.
    ''' </summary>
    Public ReadOnly Property FireHydrantDistances(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.FireHydrantDistance)
        Get
            Return m_FireHydrantDistances
        End Get
    End Property

    ''' <summary>
    ''' The lookup matches on FireHydrantDistanceId alone. No other property of an entry takes part
    ''' in choosing the result.
    ''' </summary>
    Public ReadOnly Property FireHydrantDistance(ByVal fireHydrantDistanceId As Integer) As Objects.VersionData.FireHydrantDistance
        Get
            Return FireHydrantDistances().ItemByKey(Function(d) d.FireHydrantDistanceId = fireHydrantDistanceId)
        End Get
    End Property

#End Region

#Region "FireplaceType"

    ''' <summary>
    ''' The getter returns m_FireplaceTypes unchanged. It does not check whether the collection is
    ''' empty or null.
    ''' </summary>
    Public ReadOnly Property FireplaceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.FireplaceType)
        Get
            Return m_FireplaceTypes
        End Get
    End Property

    ''' <summary>
    ''' The search is keyed on FireplaceTypeId. For example, passing 4 selects an entry only if that
    ''' entry's FireplaceTypeId is 4.
    ''' </summary>
    Public ReadOnly Property FireplaceType(ByVal fireplaceTypeId As Integer) As Objects.VersionData.FireplaceType
        Get
            Return FireplaceTypes().ItemByKey(Function(d) d.FireplaceTypeId = fireplaceTypeId)
        End Get
    End Property

#End Region

#Region "FloodZoneType"

    ''' <summary>
    ''' The getter returns the stored flood zone list directly. FloodZoneType below depends on it
    ''' for every lookup.
    ''' </summary>
    Public ReadOnly Property FloodZoneTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.FloodZoneType)
        Get
            Return m_FloodZoneTypes
        End Get
    End Property

    ''' <summary>
    ''' Only FloodZoneTypeId is compared, using Integer equality on the argument.
    ''' </summary>
    Public ReadOnly Property FloodZoneType(ByVal floodZoneTypeId As Integer) As Objects.VersionData.FloodZoneType
        Get
            Return FloodZoneTypes().ItemByKey(Function(d) d.FloodZoneTypeId = floodZoneTypeId)
        End Get
    End Property

#End Region

#Region "Form"

    ''' <summary>
    ''' The getter returns m_Forms as stored. Form reads the same field through this property.
    ''' </summary>
    Public ReadOnly Property Forms(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.Form)
        Get
            Return m_Forms
        End Get
    End Property

    ''' <summary>
    ''' Inside the lambda, formId refers to the parameter and d.FormId to the entry's property, so
    ''' the match is between the argument and each form's own id.
    ''' </summary>
    Public ReadOnly Property Form(ByVal formId As Integer) As Objects.VersionData.Form
        Get
            Return Forms().ItemByKey(Function(d) d.FormId = formId)
        End Get
    End Property

#End Region

#Region "FormType"

    ''' <summary>
    ''' FormType and FormTypeIsCategoryType both read form types through this getter. Any change to
    ''' what it returns therefore alters both the single lookup and the category test.
    ''' </summary>
    Public ReadOnly Property FormTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.FormType)
        Get
            Return m_FormTypes
        End Get
    End Property

    ''' <summary>
    ''' This lookup goes through ItemByKey, while FormTypeIsCategoryType goes through Filter and a
    ''' count. The two paths can treat repeated ids differently, so they should not be assumed to
    ''' agree for every input.
    ''' </summary>
    Public ReadOnly Property FormType(ByVal formTypeId As Integer) As Objects.VersionData.FormType
        Get
            Return FormTypes().ItemByKey(Function(d) d.FormTypeId = formTypeId)
        End Get
    End Property

    ''' <summary>
    ''' This is True only when the filtered count is exactly 1. An id that does not exist gives
    ''' False, and so does an id that exists under another category. If two entries shared both the
    ''' id and the category, the count would be 2 and the result would also be False, so a True
    ''' answer relies on ids being unique within FormTypes. Example: formTypeId 7 whose
    ''' CategoryTypeId equals CInt(categoryTypeId) gives a count of 1 and returns True.
    ''' </summary>
    Public ReadOnly Property FormTypeIsCategoryType(ByVal formTypeId As Integer, ByVal categoryTypeId As Enums.CategoryType) As Boolean
        Get
            ' The enum is converted with CInt so it can be compared with the numeric
            ' CategoryTypeId on each form type.
            Return FormTypes().Filter(Function(ft) ft.FormTypeId = formTypeId AndAlso ft.CategoryTypeId = CInt(categoryTypeId)).Count = 1
        End Get
    End Property

#End Region

#Region "FoundationType"

    ''' <summary>
    ''' The getter returns m_FoundationTypes with no transformation. FoundationType searches exactly
    ''' this collection.
    ''' </summary>
    Public ReadOnly Property FoundationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.FoundationType)
        Get
            Return m_FoundationTypes
        End Get
    End Property

    ''' <summary>
    ''' The key is FoundationTypeId. An argument that matches no entry is passed to ItemByKey
    ''' without any earlier check.
    ''' </summary>
    Public ReadOnly Property FoundationType(ByVal foundationTypeId As Integer) As Objects.VersionData.FoundationType
        Get
            Return FoundationTypes().ItemByKey(Function(d) d.FoundationTypeId = foundationTypeId)
        End Get
    End Property

#End Region

#End Region

#Region "Fuel"

#Region "FuelType"

    ''' <summary>
    ''' Fuel types come straight from m_FuelTypes. No editMode-dependent branch exists in the
    ''' getter.
    ''' </summary>
    Public ReadOnly Property FuelTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.FuelType)
        Get
            Return m_FuelTypes
        End Get
    End Property

    ''' <summary>
    ''' Matching uses FuelTypeId compared with the fuelTypeId argument.
    ''' </summary>
    Public ReadOnly Property FuelType(ByVal fuelTypeId As Integer) As Objects.VersionData.FuelType
        Get
            Return FuelTypes().ItemByKey(Function(d) d.FuelTypeId = fuelTypeId)
        End Get
    End Property

#End Region

#End Region

#Region "General Floater"

#Region "General Floater Type"

    ''' <summary>
    ''' The getter returns the stored general floater list unchanged. GeneralFloaterType reads it
    ''' through this property.
    ''' </summary>
    Public ReadOnly Property GeneralFloaterTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.GeneralFloaterType)
        Get
            Return m_GeneralFloaterTypes
        End Get
    End Property

    ''' <summary>
    ''' The match is on the entry's GeneralFloaterId property, not on a property carrying "Type" in
    ''' its name. Callers must pass that id.
    ''' </summary>
    Public ReadOnly Property GeneralFloaterType(ByVal generalFloaterId As Integer) As Objects.VersionData.GeneralFloaterType
        Get
            Return GeneralFloaterTypes().ItemByKey(Function(d) d.GeneralFloaterId = generalFloaterId)
        End Get
    End Property

#End Region

#End Region

#Region "GeoCodeOverride"

    ''' <summary>
    ''' The getter returns m_GeoCodeOverrides directly. GeoCodeOverride searches this same
    ''' collection.
    ''' </summary>
    Public ReadOnly Property GeoCodeOverrides(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.GeoCodeOverride)
        Get
            Return m_GeoCodeOverrides
        End Get
    End Property

    ''' <summary>
    ''' Entries are selected by GeoCodeOverrideId equality with the argument.
    ''' </summary>
    Public ReadOnly Property GeoCodeOverride(ByVal geoCodeOverrideId As Integer) As Objects.VersionData.GeoCodeOverride
        Get
            Return GeoCodeOverrides().ItemByKey(Function(d) d.GeoCodeOverrideId = geoCodeOverrideId)
        End Get
    End Property

#End Region

#Region "GeoCodeRequired"

    ''' <summary>
    ''' The getter returns the stored GeoCodeRequireds collection. It does no filtering or ordering.
    ''' </summary>
    Public ReadOnly Property GeoCodeRequireds(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.GeoCodeRequired)
        Get
            Return m_GeoCodeRequireds
        End Get
    End Property

    ''' <summary>
    ''' The key is GeoCodeRequiredId. Only an entry whose id equals the argument can match.
    ''' </summary>
    Public ReadOnly Property GeoCodeRequired(ByVal geoCodeRequiredId As Integer) As Objects.VersionData.GeoCodeRequired
        Get
            Return GeoCodeRequireds().ItemByKey(Function(d) d.GeoCodeRequiredId = geoCodeRequiredId)
        End Get
    End Property

#End Region

#Region "GeoCodeType"

    ''' <summary>
    ''' The getter returns m_GeoCodeTypes. GeoCodeType uses it as its only source.
    ''' </summary>
    Public ReadOnly Property GeoCodeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.GeoCodeType)
        Get
            Return m_GeoCodeTypes
        End Get
    End Property

    ''' <summary>
    ''' The parameter is spelled geocodeTypeId, but d.GeoCodeTypeId is qualified by d. The
    ''' comparison is therefore always between the entry's property and the argument, whatever the
    ''' letter case.
    ''' </summary>
    Public ReadOnly Property GeoCodeType(ByVal geocodeTypeId As Integer) As Objects.VersionData.GeoCodeType
        Get
            Return GeoCodeTypes().ItemByKey(Function(d) d.GeoCodeTypeId = geocodeTypeId)
        End Get
    End Property

#End Region

#Region "GroupType"

    ''' <summary>
    ''' The getter returns the stored group type list as it is.
    ''' </summary>
    Public ReadOnly Property GroupTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.GroupType)
        Get
            Return m_GroupTypes
        End Get
    End Property

    ''' <summary>
    ''' The match is on GroupTypeId. As with the other lookups, there is no guard on the id's range.
    ''' </summary>
    Public ReadOnly Property GroupType(ByVal groupTypeId As Integer) As Objects.VersionData.GroupType
        Get
            Return GroupTypes().ItemByKey(Function(d) d.GroupTypeId = groupTypeId)
        End Get
    End Property

#End Region

#Region "Government Type"

#Region "HAGType"

    ''' <summary>
    ''' Unlike the neighbouring list properties, this one declares no editMode argument. A call that
    ''' passes one will not compile against it.
    ''' </summary>
    Public ReadOnly Property HAGTypes() As InsCollection(Of Objects.VersionData.HAGType)
        Get
            ' The getter returns m_HAGTypes directly, with no null or empty check. HAGType depends
            ' on this for its search.
            Return m_HAGTypes
        End Get
    End Property

    ''' <summary>
    ''' The key compared is HAGTypeId against the hagTypeId argument.
    ''' </summary>
    Public ReadOnly Property HAGType(ByVal hagTypeId As Integer) As Objects.VersionData.HAGType
        Get
            ' HAGTypes is called with empty parentheses, which matches its parameterless
            ' declaration.
            Return HAGTypes().ItemByKey(Function(d) d.HAGTypeId = hagTypeId)
        End Get
    End Property

#End Region

#End Region

#Region "HeatingType"

    ''' <summary>
    ''' Heating types are returned straight from the field. HeatingType searches the same
    ''' collection.
    ''' </summary>
    Public ReadOnly Property HeatingTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HeatingType)
        Get
            Return m_HeatingTypes
        End Get
    End Property

    ''' <summary>
    ''' Entries are matched on HeatingTypeId equality.
    ''' </summary>
    Public ReadOnly Property HeatingType(ByVal heatingTypeId As Integer) As Objects.VersionData.HeatingType
        Get
            Return HeatingTypes().ItemByKey(Function(d) d.HeatingTypeId = heatingTypeId)
        End Get
    End Property

#End Region

#Region "Home Based Business"

#Region "HomeBasedBusinessBusinessLocationType"

    ''' <summary>
    ''' The getter returns m_HomeBasedBusinessBusinessLocationTypes unchanged. The single-item
    ''' lookup below reads the list through here.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessBusinessLocationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HomeBasedBusinessBusinessLocationType)
        Get
            Return m_HomeBasedBusinessBusinessLocationTypes
        End Get
    End Property

    ''' <summary>
    ''' The parameter is written in lower case. It still matches against the entry's
    ''' HomeBasedBusinessBusinessLocationTypeId property, because that property is reached through
    ''' d.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessBusinessLocationType(ByVal homebasedbusinessbusinesslocationtypeId As Integer) As Objects.VersionData.HomeBasedBusinessBusinessLocationType
        Get
            Return HomeBasedBusinessBusinessLocationTypes().ItemByKey(Function(d) d.HomeBasedBusinessBusinessLocationTypeId = homebasedbusinessbusinesslocationtypeId)
        End Get
    End Property

#End Region

#Region "HomeBasedBusinessClassCode"

    ''' <summary>
    ''' HomeBasedBusinessClassCode below calls this overload with empty parentheses. The single-code
    ''' lookup therefore always sees the unfiltered field.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessClassCodes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HomeBasedBusinessClassCode)
        Get
            Return m_HomeBasedBusinessClassCodes
        End Get
    End Property

    ''' <summary>
    ''' The argument type tells this overload apart from the one above. A single Integer argument
    ''' selects this list, filtered by classification type id. No argument, or a Boolean, selects
    ''' the whole list. The trailing editMode argument does not change the result.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessClassCodes(ByVal homeBasedBusinessClassificationType_id As Integer, Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HomeBasedBusinessClassCode)
        Get
            ' This reads the field directly rather than the unfiltered list property. Any change
            ' made to that property's getter would not reach this filter.
            Return m_HomeBasedBusinessClassCodes.Filter(Function(d) d.HomeBasedBusinessClassificationTypeId = homeBasedBusinessClassificationType_id)
        End Get
    End Property

    ''' <summary>
    ''' This searches all class codes rather than one classification's subset, so the id alone must
    ''' pick out the code whatever its classification type.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessClassCode(ByVal homebasedbusinessclasscodeId As Integer) As Objects.VersionData.HomeBasedBusinessClassCode
        Get
            ' Because the whole list is searched, a code with id 12 whose classification type is 5
            ' is found for 12 whatever classification a caller has in mind. Checking the
            ' classification is left to the caller.
            Return HomeBasedBusinessClassCodes().ItemByKey(Function(d) d.HomeBasedBusinessClassCodeId = homebasedbusinessclasscodeId)
        End Get
    End Property

#End Region

#Region "HomeBasedBusinessClassificationType"

    ''' <summary>
    ''' The getter returns the stored classification types. HomeBasedBusinessClassificationType
    ''' reads them through this property.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessClassificationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HomeBasedBusinessClassificationType)
        Get
            Return m_HomeBasedBusinessClassificationTypes
        End Get
    End Property

    ''' <summary>
    ''' The key has the same name as the property the filtered class-code overload compares,
    ''' HomeBasedBusinessClassificationTypeId. An id found here can therefore be matched against
    ''' that filter's field by value.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessClassificationType(ByVal homebasedbusinessclassificationtypeId As Integer) As Objects.VersionData.HomeBasedBusinessClassificationType
        Get
            Return HomeBasedBusinessClassificationTypes().ItemByKey(Function(d) d.HomeBasedBusinessClassificationTypeId = homebasedbusinessclassificationtypeId)
        End Get
    End Property

#End Region

#Region "HomeBasedBusinessCoverageType"

    ''' <summary>
    ''' The getter returns m_HomeBasedBusinessCoverageTypes as stored, without filtering.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessCoverageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HomeBasedBusinessCoverageType)
        Get
            Return m_HomeBasedBusinessCoverageTypes
        End Get
    End Property

    ''' <summary>
    ''' Matching is on HomeBasedBusinessCoverageTypeId, using Integer equality with the argument.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessCoverageType(ByVal homebasedbusinesscoveragetypeId As Integer) As Objects.VersionData.HomeBasedBusinessCoverageType
        Get
            Return HomeBasedBusinessCoverageTypes().ItemByKey(Function(d) d.HomeBasedBusinessCoverageTypeId = homebasedbusinesscoveragetypeId)
        End Get
    End Property

#End Region

#Region "HomeBasedBusinessFormOfBusinessType"

    ''' <summary>
    ''' The getter returns the form-of-business list directly. The lookup below searches it.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessFormOfBusinessTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HomeBasedBusinessFormOfBusinessType)
        Get
            Return m_HomeBasedBusinessFormOfBusinessTypes
        End Get
    End Property

    ''' <summary>
    ''' The key is HomeBasedBusinessFormOfBusinessTypeId. No other field is consulted.
    ''' </summary>
    Public ReadOnly Property HomeBasedBusinessFormOfBusinessType(ByVal homebasedbusinessformofbusinesstypeId As Integer) As Objects.VersionData.HomeBasedBusinessFormOfBusinessType
        Get
            Return HomeBasedBusinessFormOfBusinessTypes().ItemByKey(Function(d) d.HomeBasedBusinessFormOfBusinessTypeId = homebasedbusinessformofbusinesstypeId)
        End Get
    End Property

#End Region

#End Region

#Region "Horsepower"

    ''' <summary>
    ''' The getter returns m_Horsepowers unchanged. Horsepower reads the same collection.
    ''' </summary>
    Public ReadOnly Property Horsepowers(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.Horsepower)
        Get
            Return m_Horsepowers
        End Get
    End Property

    ''' <summary>
    ''' The lookup compares HorsepowerId with the argument. It does not compare any numeric
    ''' horsepower value an entry may carry.
    ''' </summary>
    Public ReadOnly Property Horsepower(ByVal horsepowerId As Integer) As Objects.VersionData.Horsepower
        Get
            Return Horsepowers().ItemByKey(Function(d) d.HorsepowerId = horsepowerId)
        End Get
    End Property

#End Region

#Region "HpCcType"

    ''' <summary>
    ''' The getter returns the stored HpCcTypes collection.
    ''' </summary>
    Public ReadOnly Property HpCcTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HpCcType)
        Get
            Return m_HpCcTypes
        End Get
    End Property

    ''' <summary>
    ''' The parameter is spelled hpCcTypeID, but it is compared against d.HpCcTypeId. Visual Basic
    ''' ignores case, so only the qualifier d separates the entry's property from the argument.
    ''' </summary>
    Public ReadOnly Property HpCcType(ByVal hpCcTypeID As Integer) As Objects.VersionData.HpCcType
        Get
            Return HpCcTypes().ItemByKey(Function(d) d.HpCcTypeId = hpCcTypeID)
        End Get
    End Property

#End Region

#Region "Hull"


#Region "HullDeductibleClassI"

    ''' <summary>
    ''' Each Hull member has a singular name but returns the whole collection, and none of them
    ''' takes an id. Callers choose an entry from the returned list themselves.
    ''' </summary>
    Public ReadOnly Property HullDeductibleClassI(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HullDeductibleClassI)
        Get
            Return m_HullDeductibleClassI
        End Get
    End Property


#End Region

#Region "HullDeductibleClassII"

    ''' <summary>
    ''' Class II deductibles are kept in a separate field and list from Class I. Reading one never
    ''' returns entries from the other.
    ''' </summary>
    Public ReadOnly Property HullDeductibleClassII(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HullDeductibleClassII)
        Get
            ' The getter returns m_HullDeductibleClassII unchanged. Its element type differs from
            ' Class I's, so the two lists cannot be swapped at compile time.
            Return m_HullDeductibleClassII
        End Get
    End Property


#End Region

#Region "HullTypeClassI"

    Public ReadOnly Property HullTypeClassI(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HullTypeClassI)
        Get
            Return m_HullTypeClassI
        End Get
    End Property


#End Region

#Region "HullTypeClassII"

    Public ReadOnly Property HullTypeClassII(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HullTypeClassII)
        Get
            ' Class II hull types are returned from their own field. As with the other Hull
            ' members, picking an entry is left to the caller.
            Return m_HullTypeClassII
        End Get
    End Property


#End Region

#End Region

#Region "Hurricane"

#Region "HurricaneConstructionType"

    ''' <summary>
    ''' The getter returns m_HurricaneConstructionTypes. The construction-type lookup depends on it.
    ''' </summary>
    Public ReadOnly Property HurricaneConstructionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneConstructionType)
        Get
            Return m_HurricaneConstructionTypes
        End Get
    End Property

    ''' <summary>
    ''' Entries are matched on HurricaneConstructionTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneConstructionType(ByVal hurricaneConstructionTypeId As Integer) As Objects.VersionData.HurricaneConstructionType
        Get
            Return HurricaneConstructionTypes().ItemByKey(Function(d) d.HurricaneConstructionTypeId = hurricaneConstructionTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneDeckType"

    ''' <summary>
    ''' The deck type list is returned as stored.
    ''' </summary>
    Public ReadOnly Property HurricaneDeckTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneDeckType)
        Get
            Return m_HurricaneDeckTypes
        End Get
    End Property

    ''' <summary>
    ''' The key compared is HurricaneDeckTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneDeckType(ByVal hurricaneDeckTypeId As Integer) As Objects.VersionData.HurricaneDeckType
        Get
            Return HurricaneDeckTypes().ItemByKey(Function(d) d.HurricaneDeckTypeId = hurricaneDeckTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneInspectionType"

    ''' <summary>
    ''' The getter returns m_HurricaneInspectionTypes unchanged.
    ''' </summary>
    Public ReadOnly Property HurricaneInspectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneInspectionType)
        Get
            Return m_HurricaneInspectionTypes
        End Get
    End Property

    ''' <summary>
    ''' Matching uses HurricaneInspectionTypeId against the argument.
    ''' </summary>
    Public ReadOnly Property HurricaneInspectionType(ByVal hurricaneInspectionTypeId As Integer) As Objects.VersionData.HurricaneInspectionType
        Get
            Return HurricaneInspectionTypes().ItemByKey(Function(d) d.HurricaneInspectionTypeId = hurricaneInspectionTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneInternalPressure"

    ''' <summary>
    ''' The internal pressure list is returned directly from its field.
    ''' </summary>
    Public ReadOnly Property HurricaneInternalPressures(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneInternalPressure)
        Get
            Return m_HurricaneInternalPressures
        End Get
    End Property

    ''' <summary>
    ''' The key is HurricaneInternalPressureId. The pressure value itself is not compared.
    ''' </summary>
    Public ReadOnly Property HurricaneInternalPressure(ByVal hurricaneInternalPressureId As Integer) As Objects.VersionData.HurricaneInternalPressure
        Get
            Return HurricaneInternalPressures().ItemByKey(Function(d) d.HurricaneInternalPressureId = hurricaneInternalPressureId)
        End Get
    End Property

#End Region

#Region "HurricaneMinimumLoadType"

    ''' <summary>
    ''' The getter returns the stored minimum load types.
    ''' </summary>
    Public ReadOnly Property HurricaneMinimumLoadTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneMinimumLoadType)
        Get
            Return m_HurricaneMinimumLoadTypes
        End Get
    End Property

    ''' <summary>
    ''' Entries are selected by HurricaneMinimumLoadTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneMinimumLoadType(ByVal hurricaneMinimumLoadTypeId As Integer) As Objects.VersionData.HurricaneMinimumLoadType
        Get
            Return HurricaneMinimumLoadTypes().ItemByKey(Function(d) d.HurricaneMinimumLoadTypeId = hurricaneMinimumLoadTypeId)
        End Get
    End Property

#End Region

#Region "HurricanePressureType"

    ''' <summary>
    ''' The pressure type list comes straight from m_HurricanePressureTypes. It is a separate
    ''' collection from the internal pressure list above.
    ''' </summary>
    Public ReadOnly Property HurricanePressureTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricanePressureType)
        Get
            Return m_HurricanePressureTypes
        End Get
    End Property

    ''' <summary>
    ''' Matching is on HurricanePressureTypeId. An internal pressure id passed here is looked up in
    ''' a different list.
    ''' </summary>
    Public ReadOnly Property HurricanePressureType(ByVal hurricanePressureTypeId As Integer) As Objects.VersionData.HurricanePressureType
        Get
            Return HurricanePressureTypes().ItemByKey(Function(d) d.HurricanePressureTypeId = hurricanePressureTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneProtectionType"

    ''' <summary>
    ''' The getter returns the protection type list without filtering.
    ''' </summary>
    Public ReadOnly Property HurricaneProtectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneProtectionType)
        Get
            Return m_HurricaneProtectionTypes
        End Get
    End Property

    ''' <summary>
    ''' The key compared is HurricaneProtectionTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneProtectionType(ByVal hurricaneProtectionTypeId As Integer) As Objects.VersionData.HurricaneProtectionType
        Get
            Return HurricaneProtectionTypes().ItemByKey(Function(d) d.HurricaneProtectionTypeId = hurricaneProtectionTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneResistantType"

    ''' <summary>
    ''' The getter returns m_HurricaneResistantTypes unchanged.
    ''' </summary>
    Public ReadOnly Property HurricaneResistantTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneResistantType)
        Get
            Return m_HurricaneResistantTypes
        End Get
    End Property

    ''' <summary>
    ''' Entries are matched on HurricaneResistantTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneResistantType(ByVal hurricaneResistantTypeId As Integer) As Objects.VersionData.HurricaneResistantType
        Get
            Return HurricaneResistantTypes().ItemByKey(Function(d) d.HurricaneResistantTypeId = hurricaneResistantTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneRoofType"

    ''' <summary>
    ''' The roof type list is returned directly.
    ''' </summary>
    Public ReadOnly Property HurricaneRoofTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneRoofType)
        Get
            Return m_HurricaneRoofTypes
        End Get
    End Property

    ''' <summary>
    ''' The key is HurricaneRoofTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneRoofType(ByVal hurricaneRoofTypeId As Integer) As Objects.VersionData.HurricaneRoofType
        Get
            Return HurricaneRoofTypes().ItemByKey(Function(d) d.HurricaneRoofTypeId = hurricaneRoofTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneTerritoryExposure"

    ''' <summary>
    ''' The territory exposures are returned from their field as stored.
    ''' </summary>
    Public ReadOnly Property HurricaneTerritoryExposures(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneTerritoryExposure)
        Get
            Return m_HurricaneTerritoryExposures
        End Get
    End Property

    ''' <summary>
    ''' Matching uses HurricaneTerritoryExposureId alone.
    ''' </summary>
    Public ReadOnly Property HurricaneTerritoryExposure(ByVal hurricaneTerritoryExposureId As Integer) As Objects.VersionData.HurricaneTerritoryExposure
        Get
            Return HurricaneTerritoryExposures().ItemByKey(Function(d) d.HurricaneTerritoryExposureId = hurricaneTerritoryExposureId)
        End Get
    End Property

#End Region

#Region "HurricaneWallConnectionType"

    ''' <summary>
    ''' The getter returns m_HurricaneWallConnectionTypes.
    ''' </summary>
    Public ReadOnly Property HurricaneWallConnectionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneWallConnectionType)
        Get
            Return m_HurricaneWallConnectionTypes
        End Get
    End Property

    ''' <summary>
    ''' The key compared is HurricaneWallConnectionTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneWallConnectionType(ByVal hurricaneWallConnectionTypeId As Integer) As Objects.VersionData.HurricaneWallConnectionType
        Get
            Return HurricaneWallConnectionTypes().ItemByKey(Function(d) d.HurricaneWallConnectionTypeId = hurricaneWallConnectionTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneWaterType"

    ''' <summary>
    ''' The water type list is returned unchanged.
    ''' </summary>
    Public ReadOnly Property HurricaneWaterTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneWaterType)
        Get
            Return m_HurricaneWaterTypes
        End Get
    End Property

    ''' <summary>
    ''' Entries are selected by HurricaneWaterTypeId.
    ''' </summary>
    Public ReadOnly Property HurricaneWaterType(ByVal hurricaneWaterTypeId As Integer) As Objects.VersionData.HurricaneWaterType
        Get
            Return HurricaneWaterTypes().ItemByKey(Function(d) d.HurricaneWaterTypeId = hurricaneWaterTypeId)
        End Get
    End Property

#End Region

#Region "HurricaneWindSpeed"

    ''' <summary>
    ''' Wind speeds come straight from m_HurricaneWindSpeeds, which is separate from the wind speed
    ''' type list below.
    ''' </summary>
    Public ReadOnly Property HurricaneWindSpeeds(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneWindSpeed)
        Get
            Return m_HurricaneWindSpeeds
        End Get
    End Property

    ''' <summary>
    ''' The key is HurricaneWindSpeedId, not a speed value. Passing a speed such as 110 finds only
    ''' an entry whose id is 110.
    ''' </summary>
    Public ReadOnly Property HurricaneWindSpeed(ByVal hurricaneWindSpeedId As Integer) As Objects.VersionData.HurricaneWindSpeed
        Get
            Return HurricaneWindSpeeds().ItemByKey(Function(d) d.HurricaneWindSpeedId = hurricaneWindSpeedId)
        End Get
    End Property

#End Region

#Region "HurricaneWindSpeedType"

    ''' <summary>
    ''' The getter returns the stored wind speed type list.
    ''' </summary>
    Public ReadOnly Property HurricaneWindSpeedTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.HurricaneWindSpeedType)
        Get
            Return m_HurricaneWindSpeedTypes
        End Get
    End Property

    ''' <summary>
    ''' Matching is on HurricaneWindSpeedTypeId. This list is distinct from HurricaneWindSpeeds, so
    ''' ids from one are not searched in the other.
    ''' </summary>
    Public ReadOnly Property HurricaneWindSpeedType(ByVal hurricaneWindSpeedTypeId As Integer) As Objects.VersionData.HurricaneWindSpeedType
        Get
            Return HurricaneWindSpeedTypes().ItemByKey(Function(d) d.HurricaneWindSpeedTypeId = hurricaneWindSpeedTypeId)
        End Get
    End Property

#End Region

#End Region

#Region "IncidentalCoverageType"

    ''' <summary>
    ''' Only the whole list is exposed here, with no id lookup beside it. A caller needing one entry
    ''' searches the returned collection.
    ''' </summary>
    Public ReadOnly Property IncidentalCoverageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.IncidentalCoverageType)
        Get
            ' The getter returns m_IncidentalCoverageTypes directly, with no null or empty check,
            ' so a caller searching it must handle either case.
            Return m_IncidentalCoverageTypes
        End Get
    End Property


#End Region

End Class

End Namespace
