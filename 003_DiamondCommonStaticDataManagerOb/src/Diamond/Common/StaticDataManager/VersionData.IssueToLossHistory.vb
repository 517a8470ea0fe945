' Exposes a block of read-only lookup tables on the partial VersionData class. Each table is a
' collection property that hands back a held InsCollection, and most tables also have a by-id
' property that passes a key-matching lambda to ItemByKey on that collection. Each collection
' property carries a CollectionCache number and an EntityType attribute that record the element
' type, its update and select stored procedures and its interface name. A few tables add overloads
' that narrow the collection through Filter by category, group, option, program type or form type.
' Liquor liability class codes are the exception: they are routed through
' Support.StaticDataConfigurationGetValues with the caller's configuration, UserCategoryId and
' SystemData. No property here stores anything, so every call reads its collection property
' afresh.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.FilterExpressions
Imports Diamond.Common.Objects.DataAttributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums
Imports Diamond.Common.StaticDataManager.Objects.VersionData
Imports Diamond.Common.Objects.Contstants
Imports Diamond.Common.Objects.DataContracts.Constants

Namespace Global.Diamond.Common.StaticDataManager
    Partial Public Class VersionData
        Inherits DataObjectBase

#Region "Getters: Class Properties"

#Region "Getters: IssueException"
        ''' <summary>
        ''' Looks up one issue exception by IssueExceptionId. It calls IssueExceptions with no
        ''' arguments and gives ItemByKey a predicate that compares each element's IssueExceptionId
        ''' with the argument. What comes back when no element carries that id is whatever ItemByKey
        ''' returns.
        ''' </summary>
        Public ReadOnly Property IssueException(ByVal issueExceptionId As Int32) As IssueException
            Get
                Return IssueExceptions.ItemByKey(Function(x As IssueException) x.IssueExceptionId = issueExceptionId)
            End Get
        End Property

#End Region


#Region "Getters: IssueStatus"
        ''' <summary>
        ''' The CollectionCache argument (22 here) and the EntityType settings are metadata for code
        ''' that reads these attributes. The getter body never consults them. AutoSupport is True,
        ''' and IIssueStatus is recorded as the interface next to the element type and the
        ''' spGetIssueStatus and spUpdateIssueStatus procedures.
        ''' </summary>
        <CollectionCache(22)> _
    <EntityType(GetType(IssueStatus), _
                UpdateProcedureName:="spUpdateIssueStatus", _
                SelectProcedureName:="spGetIssueStatus", _
                AutoSupport:=True, _
                InterfaceName:="IIssueStatus")> _
    Public ReadOnly Property IssueStatuses(Optional ByVal editMode As Boolean = False) As InsCollection(Of IssueStatus)
            Get
                Return m_IssueStatuses
            End Get
        End Property

        ''' <summary>
        ''' IssueStatuses is invoked without an argument, so editMode takes its default of False.
        ''' ItemByKey then tests each element's IssueStatusId against the requested id.
        ''' </summary>
        Public ReadOnly Property IssueStatus(ByVal issueStatusId As Int32) As IssueStatus
            Get
                Return IssueStatuses.ItemByKey(Function(x As IssueStatus) x.IssueStatusId = issueStatusId)
            End Get
        End Property

#End Region


#Region "Getters: KeroseneHeaterType"
        ''' <summary>
        ''' Cache slot 23 follows the same attribute pattern as the issue statuses.
        ''' spGetKeroseneHeaterType is the select procedure and spUpdateKeroseneHeaterType the
        ''' update procedure recorded for this element type.
        ''' </summary>
        <CollectionCache(23)> _
    <EntityType(GetType(KeroseneHeaterType), _
                UpdateProcedureName:="spUpdateKeroseneHeaterType", _
                SelectProcedureName:="spGetKeroseneHeaterType", _
                AutoSupport:=True, _
                InterfaceName:="IKeroseneHeaterType")> _
    Public ReadOnly Property KeroseneHeaterTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of KeroseneHeaterType)
            Get
                Return m_KeroseneHeaterTypes
            End Get
        End Property

        ''' <summary>
        ''' The parameter keroseneheaterTypeId differs only in case from the member
        ''' KeroseneHeaterTypeId. Visual Basic identifiers are case-insensitive, but there is no
        ''' clash: one is reached through x and the other is the property's own parameter.
        ''' </summary>
        Public ReadOnly Property KeroseneHeaterType(ByVal keroseneheaterTypeId As Int32) As KeroseneHeaterType
            Get
                Return KeroseneHeaterTypes.ItemByKey(Function(x As KeroseneHeaterType) x.KeroseneHeaterTypeId = keroseneheaterTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LengthType"
        ''' <summary>
        ''' Cache slot 24 holds length types. The getter hands back m_LengthTypes unchanged,
        ''' whatever editMode is passed.
        ''' </summary>
        <CollectionCache(24)> _
    <EntityType(GetType(LengthType), _
                UpdateProcedureName:="spUpdateLengthType", _
                SelectProcedureName:="spGetLengthType", _
                AutoSupport:=True, _
                InterfaceName:="ILengthType")> _
    Public ReadOnly Property LengthTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LengthType)
            Get
                Return m_LengthTypes
            End Get
        End Property

        ''' <summary>
        ''' Finds the single length type whose LengthTypeId equals the argument. The search runs
        ''' over LengthTypes with its default editMode.
        ''' </summary>
        Public ReadOnly Property LengthType(ByVal lengthTypeId As Int32) As LengthType
            Get
                Return LengthTypes.ItemByKey(Function(x As LengthType) x.LengthTypeId = lengthTypeId)
            End Get
        End Property

#End Region

#Region "Getters: LessorsLiabilityType"
        ''' <summary>
        ''' Cache slot 25. Its EntityType names the ILessorsLiabilityType interface and the two
        ''' spUpdate/spGet procedures for the lessors liability element type.
        ''' </summary>
        <CollectionCache(25)> _
    <EntityType(GetType(LessorsLiabilityType), _
                UpdateProcedureName:="spUpdateLessorsLiabilityType", _
                SelectProcedureName:="spGetLessorsLiabilityType", _
                AutoSupport:=True, _
                InterfaceName:="ILessorsLiabilityType")> _
    Public ReadOnly Property LessorsLiabilityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LessorsLiabilityType)
            Get
                Return m_LessorsLiabilityTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches LessorsLiabilityTypeId on each element of LessorsLiabilityTypes and returns the
        ''' one item ItemByKey yields, not a collection.
        ''' </summary>
        Public ReadOnly Property LessorsLiabilityType(ByVal lessorsLiabilityTypeId As Int32) As LessorsLiabilityType
            Get
                Return LessorsLiabilityTypes.ItemByKey(Function(x As LessorsLiabilityType) x.LessorsLiabilityTypeId = lessorsLiabilityTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LiabilityDetailGroupType"
        ''' <summary>
        ''' Cache slot 26. The element type is written fully qualified as
        ''' Objects.VersionData.LiabilityDetailGroupType in the attribute and the return type. The
        ''' same qualification is repeated in both filtering overloads below, so all three
        ''' properties share one element type.
        ''' </summary>
        <CollectionCache(26)> _
    <EntityType(GetType(Objects.VersionData.LiabilityDetailGroupType), _
                UpdateProcedureName:="spUpdateLiabilityDetailGroupType", _
                SelectProcedureName:="spGetLiabilityDetailGroupType", _
                AutoSupport:=True, _
                InterfaceName:="ILiabilityDetailGroupType")> _
    Public ReadOnly Property LiabilityDetailGroupTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.LiabilityDetailGroupType)
            Get
                Return m_LiabilityDetailGroupTypes
            End Get
        End Property

        ''' <summary>
        ''' Category filter. The inner Me.LiabilityDetailGroupTypes call has no arguments, and the
        ''' other two overloads each require Int32 arguments, so it binds to the Optional editMode
        ''' version and filters the full collection. For example, LiabilityDetailGroupTypes(3) binds
        ''' here, because an Int32 argument matches this overload exactly rather than the Boolean
        ''' one. It keeps only elements whose LiabilityDetailCategoryTypeId is 3.
        ''' </summary>
        Public ReadOnly Property LiabilityDetailGroupTypes(ByVal liabilityDetailCategoryTypeId As Int32) As InsCollection(Of Objects.VersionData.LiabilityDetailGroupType)
            Get
                Return Me.LiabilityDetailGroupTypes.Filter(Function(x As Objects.VersionData.LiabilityDetailGroupType) x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId)
            End Get
        End Property


        ''' <summary>
        ''' Joins the category test and a LiabilityDetailGroupTypeId test with AndAlso, so an
        ''' element is kept only when both match. The group test is skipped for any element whose
        ''' category already differs. The result is still a collection, not a single item.
        ''' </summary>
        Public ReadOnly Property LiabilityDetailGroupTypes(ByVal liabilityDetailCategoryTypeId As Int32, ByVal liabilityDetailGroupTypeId As Int32) As InsCollection(Of Objects.VersionData.LiabilityDetailGroupType)
            Get
                Return Me.LiabilityDetailGroupTypes.Filter(Function(x As Objects.VersionData.LiabilityDetailGroupType) x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId AndAlso
                                                                                x.LiabilityDetailGroupTypeId = liabilityDetailGroupTypeId)
            End Get
        End Property
#End Region

#Region "Getters: LiabilityDetailOptionType"
        ''' <summary>
        ''' Cache slot 27 covers liability detail option types, declared with the unqualified
        ''' element name.
        ''' </summary>
        <CollectionCache(27)> _
    <EntityType(GetType(LiabilityDetailOptionType), _
                UpdateProcedureName:="spUpdateLiabilityDetailOptionType", _
                SelectProcedureName:="spGetLiabilityDetailOptionType", _
                AutoSupport:=True, _
                InterfaceName:="ILiabilityDetailOptionType")> _
    Public ReadOnly Property LiabilityDetailOptionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LiabilityDetailOptionType)
            Get
                Return m_LiabilityDetailOptionTypes
            End Get
        End Property

        ''' <summary>
        ''' Filters option types by category alone. It starts from the full collection that the
        ''' parameterless Me.LiabilityDetailOptionTypes call returns.
        ''' </summary>
        Public ReadOnly Property LiabilityDetailOptionTypes(ByVal liabilityDetailCategoryTypeId As Int32) As InsCollection(Of LiabilityDetailOptionType)
            Get
                Return Me.LiabilityDetailOptionTypes.Filter(Function(x As LiabilityDetailOptionType) x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Two-level filter: an element must match both the category and the group id. This mirrors
        ''' the two-argument overload for group types above, applied here to option elements.
        ''' </summary>
        Public ReadOnly Property LiabilityDetailOptionTypes(ByVal liabilityDetailCategoryTypeId As Int32, ByVal liabilityDetailGroupTypeId As Int32) As InsCollection(Of LiabilityDetailOptionType)
            Get
                Return Me.LiabilityDetailOptionTypes.Filter(Function(x As LiabilityDetailOptionType) x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId AndAlso
                                                                                    x.LiabilityDetailGroupTypeId = liabilityDetailGroupTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Narrowest of the three option filters: the category, group and option ids must all
        ''' match. For example, (1, 4, 9) keeps only elements whose LiabilityDetailCategoryTypeId is
        ''' 1, LiabilityDetailGroupTypeId is 4 and LiabilityDetailOptionTypeId is 9. AndAlso stops
        ''' testing an element at its first mismatch.
        ''' </summary>
        Public ReadOnly Property LiabilityDetailOptionTypes(ByVal liabilityDetailCategoryTypeId As Int32, ByVal liabilityDetailGroupTypeId As Int32, ByVal liabilityDetailOptionTypeId As Int32) As InsCollection(Of LiabilityDetailOptionType)
            Get
                Return Me.LiabilityDetailOptionTypes.Filter(Function(x As LiabilityDetailOptionType) x.LiabilityDetailCategoryTypeId = liabilityDetailCategoryTypeId AndAlso
                                                                                    x.LiabilityDetailGroupTypeId = liabilityDetailGroupTypeId AndAlso
                                                                                    x.LiabilityDetailOptionTypeId = liabilityDetailOptionTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LiabilityLimit"
        ''' <summary>
        ''' Cache slot 28. The property gives back m_LiabilityLimits as stored.
        ''' </summary>
        <CollectionCache(28)> _
    <EntityType(GetType(LiabilityLimit), _
                UpdateProcedureName:="spUpdateLiabilityLimit", _
                SelectProcedureName:="spGetLiabilityLimit", _
                AutoSupport:=True, _
                InterfaceName:="ILiabilityLimit")> _
    Public ReadOnly Property LiabilityLimits(Optional ByVal editMode As Boolean = False) As InsCollection(Of LiabilityLimit)
            Get
                Return m_LiabilityLimits
            End Get
        End Property

        ''' <summary>
        ''' The liability limit lookup compares LiabilityLimitId on each element with the argument
        ''' and returns ItemByKey's result.
        ''' </summary>
        Public ReadOnly Property LiabilityLimit(ByVal liabilityLimitId As Int32) As LiabilityLimit
            Get
                Return LiabilityLimits.ItemByKey(Function(x As LiabilityLimit) x.LiabilityLimitId = liabilityLimitId)
            End Get
        End Property

#End Region


#Region "Getters: LiabilityOption"
        ''' <summary>
        ''' Cache slot 29 holds liability options, with spGetLiabilityOption as the recorded select
        ''' procedure.
        ''' </summary>
        <CollectionCache(29)> _
    <EntityType(GetType(LiabilityOption), _
                UpdateProcedureName:="spUpdateLiabilityOption", _
                SelectProcedureName:="spGetLiabilityOption", _
                AutoSupport:=True, _
                InterfaceName:="ILiabilityOption")> _
    Public ReadOnly Property LiabilityOptions(Optional ByVal editMode As Boolean = False) As InsCollection(Of LiabilityOption)
            Get
                Return m_LiabilityOptions
            End Get
        End Property

        ''' <summary>
        ''' Finds the option whose LiabilityOptionId equals the argument in the default-mode
        ''' LiabilityOptions collection.
        ''' </summary>
        Public ReadOnly Property LiabilityOption(ByVal liabilityOptionId As Int32) As LiabilityOption
            Get
                Return LiabilityOptions.ItemByKey(Function(x As LiabilityOption) x.LiabilityOptionId = liabilityOptionId)
            End Get
        End Property

#End Region

#Region "Getters: LiabilitySurchargeGroup"
        ''' <summary>
        ''' Cache slot 30. The collection property is named LiabilitySurchargeGroupTypes, while its
        ''' element type, procedures and interface all use LiabilitySurchargeGroup. Searches for the
        ''' collection must therefore include the Types suffix.
        ''' </summary>
        <CollectionCache(30)> _
    <EntityType(GetType(LiabilitySurchargeGroup), _
                UpdateProcedureName:="spUpdateLiabilitySurchargeGroup", _
                SelectProcedureName:="spGetLiabilitySurchargeGroup", _
                AutoSupport:=True, _
                InterfaceName:="ILiabilitySurchargeGroup")> _
    Public ReadOnly Property LiabilitySurchargeGroupTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LiabilitySurchargeGroup)
            Get
                Return m_LiabilitySurchargeGroupTypes
            End Get
        End Property

        ''' <summary>
        ''' Keyed by LiabilitySurchargeGroupId and read from LiabilitySurchargeGroupTypes, which is
        ''' the only collection of that element type in this file.
        ''' </summary>
        Public ReadOnly Property LiabilitySurchargeGroup(ByVal liabilitySurchargeGroupId As Int32) As LiabilitySurchargeGroup
            Get
                Return LiabilitySurchargeGroupTypes.ItemByKey(Function(x As LiabilitySurchargeGroup) x.LiabilitySurchargeGroupId = liabilitySurchargeGroupId)
            End Get
        End Property

#End Region


#Region "Getters: LiabilityType"
        ''' <summary>
        ''' LiabilityType takes cache slot 32 and LicenseStatus below takes 31, so the cache numbers
        ''' here do not follow the order of the regions. Each number is the attribute argument as
        ''' written, not a position in the file.
        ''' </summary>
        <CollectionCache(32)> _
        <EntityType(GetType(LiabilityType), _
                    UpdateProcedureName:="spUpdateLiabilityType", _
                    SelectProcedureName:="spGetLiabilityType", _
                    AutoSupport:=True, _
                    InterfaceName:="ILiabilityType")> _
        Public ReadOnly Property LiabilityTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LiabilityType)
            Get
                Return m_LiabilityTypes
            End Get
        End Property

        ''' <summary>
        ''' Returns the liability type whose LiabilityTypeId matches, searching LiabilityTypes with
        ''' editMode left at False.
        ''' </summary>
        Public ReadOnly Property LiabilityType(ByVal liabilityTypeId As Int32) As LiabilityType
            Get
                Return LiabilityTypes.ItemByKey(Function(x As LiabilityType) x.LiabilityTypeId = liabilityTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LicenseStatus"
        ''' <summary>
        ''' Cache slot 31. spGetLicenseStatus, spUpdateLicenseStatus and ILicenseStatus are recorded
        ''' for the license status element type.
        ''' </summary>
        <CollectionCache(31)> _
            <EntityType(GetType(LicenseStatus), _
                        UpdateProcedureName:="spUpdateLicenseStatus", _
                        SelectProcedureName:="spGetLicenseStatus", _
                        AutoSupport:=True, _
                        InterfaceName:="ILicenseStatus")> _
            Public ReadOnly Property LicenseStatuses(Optional ByVal editMode As Boolean = False) As InsCollection(Of LicenseStatus)
            Get
                Return m_LicenseStatuses
            End Get
        End Property

#End Region


#Region "Getters: LicenseType"
        ''' <summary>
        ''' Cache slot 33 for license types. The body returns m_LicenseTypes without any filtering.
        ''' </summary>
        <CollectionCache(33)> _
            <EntityType(GetType(LicenseType), _
                        UpdateProcedureName:="spUpdateLicenseType", _
                        SelectProcedureName:="spGetLicenseType", _
                        AutoSupport:=True, _
                        InterfaceName:="ILicenseType")> _
            Public ReadOnly Property LicenseTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LicenseType)
            Get
                Return m_LicenseTypes
            End Get
        End Property

#End Region


#Region "Getters: LimitType"
        ''' <summary>
        ''' Cache slot 34. The limit type attributes follow the same AutoSupport pattern as the
        ''' tables around them.
        ''' </summary>
        <CollectionCache(34)> _
    <EntityType(GetType(LimitType), _
                UpdateProcedureName:="spUpdateLimitType", _
                SelectProcedureName:="spGetLimitType", _
                AutoSupport:=True, _
                InterfaceName:="ILimitType")> _
    Public ReadOnly Property LimitTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LimitType)
            Get
                Return m_LimitTypes
            End Get
        End Property

        ''' <summary>
        ''' The parameter LimitTypeId shares its name with the element member. Inside the lambda,
        ''' x.LimitTypeId is the element's member and the unqualified LimitTypeId resolves to the
        ''' property parameter. The comparison is therefore element against argument, not a value
        ''' against itself.
        ''' </summary>
        Public ReadOnly Property LimitType(ByVal LimitTypeId As Int32) As LimitType
            Get
                Return LimitTypes.ItemByKey(Function(x As LimitType) x.LimitTypeId = LimitTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LimitedPerilsCategoryType"
        ''' <summary>
        ''' LimitedPerilsCategoryType uses cache slot 42 although it sits between slots 34 and 35 in
        ''' this file. The collection's return type is qualified as
        ''' Objects.VersionData.LimitedPerilsCategoryType.
        ''' </summary>
        <CollectionCache(42)> _
    <EntityType(GetType(LimitedPerilsCategoryType), _
                UpdateProcedureName:="spUpdateLimitedPerilsCategoryType", _
                SelectProcedureName:="spGetLimitedPerilsCategoryType", _
                AutoSupport:=True, _
                InterfaceName:="ILimitedPerilsCategoryType")> _
    Public ReadOnly Property LimitedPerilsCategoryTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.LimitedPerilsCategoryType)
            Get
                Return m_LimitedPerilsCategoryTypes
            End Get
        End Property

        ''' <summary>
        ''' The by-id lookup repeats the Objects.VersionData qualification in both its return type
        ''' and its lambda parameter, and matches on LimitedPerilsCategoryTypeId.
        ''' </summary>
        Public ReadOnly Property LimitedPerilsCategoryType(ByVal limitedPerilsCategoryTypeId As Int32) As Objects.VersionData.LimitedPerilsCategoryType
            Get
                Return LimitedPerilsCategoryTypes.ItemByKey(Function(x As Objects.VersionData.LimitedPerilsCategoryType) x.LimitedPerilsCategoryTypeId = limitedPerilsCategoryTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LimitsOnLossPaymentsType"
        ''' <summary>
        ''' Cache slot 35 for limits-on-loss-payments types.
        ''' </summary>
        <CollectionCache(35)> _
    <EntityType(GetType(LimitsOnLossPaymentsType), _
                UpdateProcedureName:="spUpdateLimitsOnLossPaymentsType", _
                SelectProcedureName:="spGetLimitsOnLossPaymentsType", _
                AutoSupport:=True, _
                InterfaceName:="ILimitsOnLossPaymentsType")> _
    Public ReadOnly Property LimitsOnLossPaymentsTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LimitsOnLossPaymentsType)
            Get
                Return m_LimitsOnLossPaymentsTypes
            End Get
        End Property

        ''' <summary>
        ''' As with LimitType, the parameter and the member share the name
        ''' LimitsOnLossPaymentsTypeId. The x qualifier keeps the element side separate from the
        ''' argument.
        ''' </summary>
        Public ReadOnly Property LimitsOnLossPaymentsType(ByVal LimitsOnLossPaymentsTypeId As Int32) As LimitsOnLossPaymentsType
            Get
                Return LimitsOnLossPaymentsTypes.ItemByKey(Function(x As LimitsOnLossPaymentsType) x.LimitsOnLossPaymentsTypeId = LimitsOnLossPaymentsTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LiquorLiabilityClassCodeType"
        ''' <summary>
        ''' Cache slot 114 with a second CollectionCache argument of False. The attributes use
        ''' implicit line continuation instead of trailing underscores. Besides editMode, this
        ''' collection property takes an optional StaticDataConfiguration that defaults to Nothing.
        ''' </summary>
        <CollectionCache(114, False)>
        <EntityType(GetType(LiquorLiabilityClassCodeType),
                    UpdateProcedureName:="spUpdateLiquorLiabilityClassCodeType",
                    SelectProcedureName:="spGetLiquorLiabilityClassCodeType",
                    AutoSupport:=True,
                    InterfaceName:="ILiquorLiabilityClassCodeType")>
        Public ReadOnly Property LiquorLiabilityClassCodeTypes(Optional ByVal editMode As Boolean = False, Optional staticDataConfiguration As StaticDataConfiguration = Nothing) As InsCollection(Of LiquorLiabilityClassCodeType)
            Get
                ' This getter does not return its field directly. It passes
                ' m_LiquorLiabilityClassCodeTypes, the caller's configuration (possibly Nothing),
                ' the LiquorLiabilityClassCodeType configuration type, the instance's
                ' UserCategoryId and SystemData to Support.StaticDataConfigurationGetValues. It
                ' returns whatever collection that call produces.
                Return Support.StaticDataConfigurationGetValues(m_LiquorLiabilityClassCodeTypes, staticDataConfiguration, StaticDataConfigurationType.LiquorLiabilityClassCodeType, UserCategoryId, SystemData)
            End Get
        End Property

        ''' <summary>
        ''' The configuration is passed by name so that editMode keeps its default of False; passing
        ''' it positionally would land in the Boolean editMode slot. The id is then searched within
        ''' the collection that Support.StaticDataConfigurationGetValues returned for that
        ''' configuration, not within the raw field.
        ''' </summary>
        Public ReadOnly Property LiquorLiabilityClassCodeType(ByVal liquorLiabilityClassCodeTypeId As Int32, Optional ByVal staticDataConfiguration As StaticDataConfiguration = Nothing) As LiquorLiabilityClassCodeType
            Get
                Return LiquorLiabilityClassCodeTypes(staticDataConfiguration:=staticDataConfiguration).ItemByKey(Function(x As LiquorLiabilityClassCodeType) x.LiquorLiabilityClassCodeTypeId = liquorLiabilityClassCodeTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LivestockType"
        ''' <summary>
        ''' Cache slot 115 also carries the False second argument, while its EntityType block still
        ''' uses underscore continuations.
        ''' </summary>
        <CollectionCache(115, False)>
    <EntityType(GetType(LivestockType), _
                UpdateProcedureName:="spUpdateLivestockType", _
                SelectProcedureName:="spGetLivestockType", _
                AutoSupport:=True, _
                InterfaceName:="ILivestockType")> _
    Public ReadOnly Property LivestockTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LivestockType)
            Get
                Return m_LivestockTypes
            End Get
        End Property

        ''' <summary>
        ''' Returns the livestock type whose LivestockTypeId equals the argument.
        ''' </summary>
        Public ReadOnly Property LivestockType(ByVal livestockTypeId As Int32) As LivestockType
            Get
                Return LivestockTypes.ItemByKey(Function(x As LivestockType) x.LivestockTypeId = livestockTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LoadingChargeType"
        ''' <summary>
        ''' Cache slot 116, again with False as the second CollectionCache argument, for loading
        ''' charge types.
        ''' </summary>
        <CollectionCache(116, False)>
    <EntityType(GetType(LoadingChargeType), _
                UpdateProcedureName:="spUpdateLoadingChargeType", _
                SelectProcedureName:="spGetLoadingChargeType", _
                AutoSupport:=True, _
                InterfaceName:="ILoadingChargeType")> _
    Public ReadOnly Property LoadingChargeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LoadingChargeType)
            Get
                Return m_LoadingChargeTypes
            End Get
        End Property

        ''' <summary>
        ''' The loading charge lookup reads LoadingChargeTypes in default mode and keys on
        ''' LoadingChargeTypeId.
        ''' </summary>
        Public ReadOnly Property LoadingChargeType(ByVal loadingChargeTypeId As Int32) As LoadingChargeType
            Get
                Return LoadingChargeTypes.ItemByKey(Function(x As LoadingChargeType) x.LoadingChargeTypeId = loadingChargeTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LocationAcreageCountyType"
        ''' <summary>
        ''' Cache slot 118. The optional parameter is spelled editmode here; being case-insensitive,
        ''' it behaves the same as editMode elsewhere.
        ''' </summary>
        <CollectionCache(118, False)>
    <EntityType(GetType(LocationAcreageCountyType), _
                UpdateProcedureName:="spUpdateLocationAcreageCountyType", _
                SelectProcedureName:="spGetLocationAcreageCountyType", _
                AutoSupport:=True, _
                InterfaceName:="ILocationAcreageCountyType")> _
    Public ReadOnly Property LocationAcreageCountyTypes(Optional ByVal editmode As Boolean = False) As InsCollection(Of LocationAcreageCountyType)
            Get
                Return m_LocationAcreageCountyTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches LocationAcreageCountyTypeId across LocationAcreageCountyTypes and returns the
        ''' single item ItemByKey finds.
        ''' </summary>
        Public ReadOnly Property LocationAcreageCountyType(ByVal locationAcreageCountyTypeId As Int32) As LocationAcreageCountyType
            Get
                Return LocationAcreageCountyTypes.ItemByKey(Function(x As LocationAcreageCountyType) x.LocationAcreageCountyTypeId = locationAcreageCountyTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LocationAcreageType"
        ''' <summary>
        ''' Cache slot 117 is declared without the False argument that the neighbouring location
        ''' tables carry. It uses the qualified Objects.VersionData.LocationAcreageType in both the
        ''' attribute and the return type.
        ''' </summary>
        <CollectionCache(117)> _
    <EntityType(GetType(Objects.VersionData.LocationAcreageType), _
                UpdateProcedureName:="spUpdateLocationAcreageType", _
                SelectProcedureName:="spGetLocationAcreageType", _
                AutoSupport:=True, _
                InterfaceName:="ILocationAcreageType")> _
    Public ReadOnly Property LocationAcreageTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of Objects.VersionData.LocationAcreageType)
            Get
                Return m_LocationAcreageTypes
            End Get
        End Property

        ''' <summary>
        ''' The parameter LocationAcreageTypeId is written with the same capitalisation as the
        ''' member. x.LocationAcreageTypeId is the element's value and the bare name is the
        ''' argument.
        ''' </summary>
        Public ReadOnly Property LocationAcreageType(ByVal LocationAcreageTypeId As Int32) As Objects.VersionData.LocationAcreageType
            Get
                Return LocationAcreageTypes.ItemByKey(Function(x As Objects.VersionData.LocationAcreageType) x.LocationAcreageTypeId = LocationAcreageTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LocationCostEstimatorSourceType"
        ''' <summary>
        ''' Cache slot 119 for cost estimator source types. The property simply returns
        ''' m_LocationCostEstimatorSourceTypes.
        ''' </summary>
        <CollectionCache(119, False)>
    <EntityType(GetType(LocationCostEstimatorSourceType), _
                UpdateProcedureName:="spUpdateLocationCostEstimatorSourceType", _
                SelectProcedureName:="spGetLocationCostEstimatorSourceType", _
                AutoSupport:=True, _
                InterfaceName:="ILocationCostEstimatorSourceType")> _
    Public ReadOnly Property LocationCostEstimatorSourceTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LocationCostEstimatorSourceType)
            Get
                Return m_LocationCostEstimatorSourceTypes
            End Get
        End Property

#End Region


#Region "Getters: LocationDefault"
        ''' <summary>
        ''' Cache slot 121. Location defaults are the one table here with separate program-type and
        ''' form-type filters and a three-key lookup.
        ''' </summary>
        <CollectionCache(121, False)>
    <EntityType(GetType(LocationDefault), _
                UpdateProcedureName:="spUpdateLocationDefault", _
                SelectProcedureName:="spGetLocationDefault", _
                AutoSupport:=True, _
                InterfaceName:="ILocationDefault")> _
    Public ReadOnly Property LocationDefaults(Optional ByVal editMode As Boolean = False) As InsCollection(Of LocationDefault)
            Get
                Return m_LocationDefaults
            End Get
        End Property

        ''' <summary>
        ''' Unlike the plain lookups, this filter forwards editMode to LocationDefaults before it
        ''' narrows by ProgramTypeId. The caller's flag therefore reaches the collection property.
        ''' </summary>
        Public ReadOnly Property LocationDefaultsFilteredByProgramType(ByVal programTypeId As Int32, Optional ByVal editMode As Boolean = False) As InsCollection(Of LocationDefault)
            Get
                Return LocationDefaults(editMode).Filter(Function(x As LocationDefault) x.ProgramTypeId = programTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Narrows by FormTypeId alone. This filter and the program-type filter are independent,
        ''' and neither is applied on top of the other.
        ''' </summary>
        Public ReadOnly Property LocationDefaultsFilteredByFormType(ByVal formTypeId As Int32, Optional ByVal editMode As Boolean = False) As InsCollection(Of LocationDefault)
            Get
                Return LocationDefaults(editMode).Filter(Function(x As LocationDefault) x.FormTypeId = formTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Selects one default from three ids. For example, baseCoverageCodeId 10, programTypeId 2
        ''' and formTypeId 5 first keep only rows with ProgramTypeId 2. ItemByKey then picks from
        ''' those the row whose BaseCoverageCodeID is 10 and whose FormTypeId is 5.
        ''' </summary>
        Public ReadOnly Property LocationDefault(ByVal baseCoverageCodeId As Int32, ByVal programTypeId As Int32, ByVal formTypeId As Int32) As LocationDefault
            Get
                ' LocationDefaultsFilteredByProgramType is called with its default editMode. The
                ' member compared is BaseCoverageCodeID with a capital ID, unlike the Id suffix on
                ' the other members.
                Return LocationDefaultsFilteredByProgramType(programTypeId).ItemByKey(Function(x As LocationDefault) x.BaseCoverageCodeID = baseCoverageCodeId AndAlso
                                                                                                  x.FormTypeId = formTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LocationType"
        ''' <summary>
        ''' Cache slot 120 for location types, listed after slot 121 in this file.
        ''' </summary>
        <CollectionCache(120, False)>
    <EntityType(GetType(LocationType), _
                UpdateProcedureName:="spUpdateLocationType", _
                SelectProcedureName:="spGetLocationType", _
                AutoSupport:=True, _
                InterfaceName:="ILocationType")> _
    Public ReadOnly Property LocationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LocationType)
            Get
                Return m_LocationTypes
            End Get
        End Property

        ''' <summary>
        ''' Finds the location type with the matching LocationTypeId.
        ''' </summary>
        Public ReadOnly Property LocationType(ByVal locationTypeId As Int32) As LocationType
            Get
                Return LocationTypes.ItemByKey(Function(x As LocationType) x.LocationTypeId = locationTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LocationUnderwritingCode"
        ''' <summary>
        ''' Cache slot 122 holds location underwriting codes, with spGetLocationUnderwritingCode as
        ''' the select procedure.
        ''' </summary>
        <CollectionCache(122, False)>
    <EntityType(GetType(LocationUnderwritingCode), _
                UpdateProcedureName:="spUpdateLocationUnderwritingCode", _
                SelectProcedureName:="spGetLocationUnderwritingCode", _
                AutoSupport:=True, _
                InterfaceName:="ILocationUnderwritingCode")> _
    Public ReadOnly Property LocationUnderwritingCodes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LocationUnderwritingCode)
            Get
                Return m_LocationUnderwritingCodes
            End Get
        End Property

        ''' <summary>
        ''' Compares LocationUnderwritingCodeId on each element with the argument.
        ''' </summary>
        Public ReadOnly Property LocationUnderwritingCode(ByVal locationUnderwritingCodeId As Int32) As LocationUnderwritingCode
            Get
                Return LocationUnderwritingCodes.ItemByKey(Function(x As LocationUnderwritingCode) x.LocationUnderwritingCodeId = locationUnderwritingCodeId)
            End Get
        End Property

#End Region


#Region "Getters: LossCreditDebitType"
        ''' <summary>
        ''' Cache slot 123 is declared without a second argument, while the slots before and after
        ''' it pass False.
        ''' </summary>
        <CollectionCache(123)> _
    <EntityType(GetType(LossCreditDebitType), _
                UpdateProcedureName:="spUpdateLossCreditDebitType", _
                SelectProcedureName:="spGetLossCreditDebitType", _
                AutoSupport:=True, _
                InterfaceName:="ILossCreditDebitType")> _
    Public ReadOnly Property LossCreditDebitTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossCreditDebitType)
            Get
                Return m_LossCreditDebitTypes
            End Get
        End Property

        ''' <summary>
        ''' The credit/debit type lookup keys on LossCreditDebitTypeId and reads
        ''' LossCreditDebitTypes in default mode.
        ''' </summary>
        Public ReadOnly Property LossCreditDebitType(ByVal lossCreditDebitTypeId As Int32) As LossCreditDebitType
            Get
                Return LossCreditDebitTypes.ItemByKey(Function(x As LossCreditDebitType) x.LossCreditDebitTypeId = lossCreditDebitTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LossDevelopmentFactorType"
        ''' <summary>
        ''' Cache slot 124 with False, for loss development factor types.
        ''' </summary>
        <CollectionCache(124, False)>
    <EntityType(GetType(LossDevelopmentFactorType), _
                UpdateProcedureName:="spUpdateLossDevelopmentFactorType", _
                SelectProcedureName:="spGetLossDevelopmentFactorType", _
                AutoSupport:=True, _
                InterfaceName:="ILossDevelopmentFactorType")> _
    Public ReadOnly Property LossDevelopmentFactorTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossDevelopmentFactorType)
            Get
                Return m_LossDevelopmentFactorTypes
            End Get
        End Property

        ''' <summary>
        ''' Returns the loss development factor type whose LossDevelopmentFactorTypeId equals the
        ''' argument.
        ''' </summary>
        Public ReadOnly Property LossDevelopmentFactorType(ByVal lossDevelopmentFactorTypeId As Int32) As LossDevelopmentFactorType
            Get
                Return LossDevelopmentFactorTypes.ItemByKey(Function(x As LossDevelopmentFactorType) x.LossDevelopmentFactorTypeId = lossDevelopmentFactorTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LossDevelopmentType"
        ''' <summary>
        ''' Cache slot 125 with False, for loss development types.
        ''' </summary>
        <CollectionCache(125, False)>
    <EntityType(GetType(LossDevelopmentType), _
                UpdateProcedureName:="spUpdateLossDevelopmentType", _
                SelectProcedureName:="spGetLossDevelopmentType", _
                AutoSupport:=True, _
                InterfaceName:="ILossDevelopmentType")> _
    Public ReadOnly Property LossDevelopmentTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossDevelopmentType)
            Get
                Return m_LossDevelopmentTypes
            End Get
        End Property

        ''' <summary>
        ''' Keyed by LossDevelopmentTypeId; the search covers the whole LossDevelopmentTypes
        ''' collection.
        ''' </summary>
        Public ReadOnly Property LossDevelopmentType(ByVal lossDevelopmentTypeId As Int32) As LossDevelopmentType
            Get
                Return LossDevelopmentTypes.ItemByKey(Function(x As LossDevelopmentType) x.LossDevelopmentTypeId = lossDevelopmentTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LossFreeType"
        ''' <summary>
        ''' Cache slot 37. The property returns m_LossFreeTypes as held.
        ''' </summary>
        <CollectionCache(37)> _
    <EntityType(GetType(LossFreeType), _
                UpdateProcedureName:="spUpdateLossFreeType", _
                SelectProcedureName:="spGetLossFreeType", _
                AutoSupport:=True, _
                InterfaceName:="ILossFreeType")> _
    Public ReadOnly Property LossFreeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossFreeType)
            Get
                Return m_LossFreeTypes
            End Get
        End Property

#End Region


#Region "Getters: LossHistoryComboAdditionType"
        ''' <summary>
        ''' Cache slot 38 for loss history combo addition types.
        ''' </summary>
        <CollectionCache(38)> _
    <EntityType(GetType(LossHistoryComboAdditionType), _
                UpdateProcedureName:="spUpdateLossHistoryComboAdditionType", _
                SelectProcedureName:="spGetLossHistoryComboAdditionType", _
                AutoSupport:=True, _
                InterfaceName:="ILossHistoryComboAdditionType")> _
    Public ReadOnly Property LossHistoryComboAdditionTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistoryComboAdditionType)
            Get
                Return m_LossHistoryComboAdditionTypes
            End Get
        End Property

        ''' <summary>
        ''' Matches LossHistoryComboAdditionTypeId and returns ItemByKey's single result.
        ''' </summary>
        Public ReadOnly Property LossHistoryComboAdditionType(ByVal lossHistoryComboAdditionTypeId As Int32) As LossHistoryComboAdditionType
            Get
                Return LossHistoryComboAdditionTypes.ItemByKey(Function(x As LossHistoryComboAdditionType) x.LossHistoryComboAdditionTypeId = lossHistoryComboAdditionTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LossHistoryLocationType"
        ''' <summary>
        ''' Cache slot 39 for loss history location types.
        ''' </summary>
        <CollectionCache(39)> _
    <EntityType(GetType(LossHistoryLocationType), _
                UpdateProcedureName:="spUpdateLossHistoryLocationType", _
                SelectProcedureName:="spGetLossHistoryLocationType", _
                AutoSupport:=True, _
                InterfaceName:="ILossHistoryLocationType")> _
    Public ReadOnly Property LossHistoryLocationTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistoryLocationType)
            Get
                Return m_LossHistoryLocationTypes
            End Get
        End Property

        ''' <summary>
        ''' Looks up one loss history location type by LossHistoryLocationTypeId.
        ''' </summary>
        Public ReadOnly Property LossHistoryLocationType(ByVal lossHistoryLocationTypeId As Int32) As LossHistoryLocationType
            Get
                Return LossHistoryLocationTypes.ItemByKey(Function(x As LossHistoryLocationType) x.LossHistoryLocationTypeId = lossHistoryLocationTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LossHistoryRequired"
        ''' <summary>
        ''' Cache slot 40. The collection is named LossHistoryRequireds, formed by adding s to the
        ''' element name LossHistoryRequired.
        ''' </summary>
        <CollectionCache(40)> _
    <EntityType(GetType(LossHistoryRequired), _
                UpdateProcedureName:="spUpdateLossHistoryRequired", _
                SelectProcedureName:="spGetLossHistoryRequired", _
                AutoSupport:=True, _
                InterfaceName:="ILossHistoryRequired")> _
    Public ReadOnly Property LossHistoryRequireds(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistoryRequired)
            Get
                Return m_LossHistoryRequireds
            End Get
        End Property

        ''' <summary>
        ''' Matches on LossHistoryRequiredId within LossHistoryRequireds.
        ''' </summary>
        Public ReadOnly Property LossHistoryRequired(ByVal lossHistoryRequiredId As Int32) As LossHistoryRequired
            Get
                Return LossHistoryRequireds.ItemByKey(Function(x As LossHistoryRequired) x.LossHistoryRequiredId = lossHistoryRequiredId)
            End Get
        End Property

#End Region


#Region "Getters: LossHistorySource"
        ''' <summary>
        ''' Cache slot 41, with spGetLossHistorySource and spUpdateLossHistorySource recorded.
        ''' </summary>
        <CollectionCache(41)> _
    <EntityType(GetType(LossHistorySource), _
                UpdateProcedureName:="spUpdateLossHistorySource", _
                SelectProcedureName:="spGetLossHistorySource", _
                AutoSupport:=True, _
                InterfaceName:="ILossHistorySource")> _
    Public ReadOnly Property LossHistorySources(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistorySource)
            Get
                Return m_LossHistorySources
            End Get
        End Property

        ''' <summary>
        ''' Finds the loss history source whose LossHistorySourceId equals the argument.
        ''' </summary>
        Public ReadOnly Property LossHistorySource(ByVal lossHistorySourceId As Int32) As LossHistorySource
            Get
                Return LossHistorySources.ItemByKey(Function(x As LossHistorySource) x.LossHistorySourceId = lossHistorySourceId)
            End Get
        End Property

#End Region


#Region "Getters: LossHistoryStatusType"
        ''' <summary>
        ''' Cache slot 43 for loss history status types.
        ''' </summary>
        <CollectionCache(43)> _
    <EntityType(GetType(LossHistoryStatusType), _
                UpdateProcedureName:="spUpdateLossHistoryStatusType", _
                SelectProcedureName:="spGetLossHistoryStatusType", _
                AutoSupport:=True, _
                InterfaceName:="ILossHistoryStatusType")> _
    Public ReadOnly Property LossHistoryStatusTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistoryStatusType)
            Get
                Return m_LossHistoryStatusTypes
            End Get
        End Property

        ''' <summary>
        ''' Keyed by LossHistoryStatusTypeId over the default-mode LossHistoryStatusTypes
        ''' collection.
        ''' </summary>
        Public ReadOnly Property LossHistoryStatusType(ByVal lossHistoryStatusTypeId As Int32) As LossHistoryStatusType
            Get
                Return LossHistoryStatusTypes.ItemByKey(Function(x As LossHistoryStatusType) x.LossHistoryStatusTypeId = lossHistoryStatusTypeId)
            End Get
        End Property

#End Region


#Region "Getters: LossHistorySurcharge"
        ''' <summary>
        ''' Cache slot 44 for loss history surcharges.
        ''' </summary>
        <CollectionCache(44)> _
    <EntityType(GetType(LossHistorySurcharge), _
                UpdateProcedureName:="spUpdateLossHistorySurcharge", _
                SelectProcedureName:="spGetLossHistorySurcharge", _
                AutoSupport:=True, _
                InterfaceName:="ILossHistorySurcharge")> _
    Public ReadOnly Property LossHistorySurcharges(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistorySurcharge)
            Get
                Return m_LossHistorySurcharges
            End Get
        End Property

        ''' <summary>
        ''' Compares LossHistorySurchargeId on each element with the argument.
        ''' </summary>
        Public ReadOnly Property LossHistorySurcharge(ByVal lossHistorySurchargeId As Int32) As LossHistorySurcharge
            Get
                Return LossHistorySurcharges.ItemByKey(Function(x As LossHistorySurcharge) x.LossHistorySurchargeId = lossHistorySurchargeId)
            End Get
        End Property

#End Region


#Region "Getters: LossHistoryTypeOfLoss"
        ''' <summary>
        ''' Cache slot 45. The collection is pluralised as LossHistoryTypeOfLosses.
        ''' </summary>
        <CollectionCache(45)> _
        <EntityType(GetType(LossHistoryTypeOfLoss), _
                    UpdateProcedureName:="spUpdateLossHistoryTypeOfLoss", _
                    SelectProcedureName:="spGetLossHistoryTypeOfLoss", _
                    AutoSupport:=True, _
                    InterfaceName:="ILossHistoryTypeOfLoss")> _
        Public ReadOnly Property LossHistoryTypeOfLosses(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistoryTypeOfLoss)
            Get
                Return m_LossHistoryTypeOfLosses
            End Get
        End Property

        ''' <summary>
        ''' Keyed by TypeOfLossId rather than by a member named after the element type. The argument
        ''' is therefore the type-of-loss id carried by each element.
        ''' </summary>
        Public ReadOnly Property LossHistoryTypeOfLoss(ByVal typeOfLossId As Int32) As LossHistoryTypeOfLoss
            Get
                Return LossHistoryTypeOfLosses.ItemByKey(Function(x As LossHistoryTypeOfLoss) x.TypeOfLossId = typeOfLossId)
            End Get
        End Property

#End Region


#Region "Getters: LossHistoryViolationClassType"
        ''' <summary>
        ''' Cache slot 16, far below the 40s used by the surrounding loss history tables.
        ''' </summary>
        <CollectionCache(16)> _
  <EntityType(GetType(LossHistoryViolationClassType), _
              UpdateProcedureName:="spUpdateLossHistoryViolationClassType", _
              SelectProcedureName:="spGetLossHistoryViolationClassType", _
              AutoSupport:=True, _
              InterfaceName:="ILossHistoryViolationClassType")> _
  Public ReadOnly Property LossHistoryViolationClassTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistoryViolationClassType)
            Get
                Return m_LossHistoryViolationClassTypes
            End Get
        End Property

        ''' <summary>
        ''' Parameter and member share the name LossHistoryViolationClassTypeId; the x qualifier
        ''' keeps the element side separate from the argument.
        ''' </summary>
        Public ReadOnly Property LossHistoryViolationClassType(ByVal LossHistoryViolationClassTypeId As Int32) As LossHistoryViolationClassType
            Get
                Return LossHistoryViolationClassTypes.ItemByKey(Function(x As LossHistoryViolationClassType) x.LossHistoryViolationClassTypeId = LossHistoryViolationClassTypeId)
            End Get
        End Property

#End Region

#Region "Getters: LossHistoryViolationCodeType"
        ''' <summary>
        ''' Cache slot 46, the last table in this block. Its getter returns
        ''' m_LossHistoryViolationCodeTypes directly.
        ''' </summary>
        <CollectionCache(46)> _
        <EntityType(GetType(LossHistoryViolationCodeType), _
                    UpdateProcedureName:="spUpdateLossHistoryViolationCodeType", _
                    SelectProcedureName:="spGetLossHistoryViolationCodeType", _
                    AutoSupport:=True, _
                    InterfaceName:="ILossHistoryViolationCodeType")> _
        Public ReadOnly Property LossHistoryViolationCodeTypes(Optional ByVal editMode As Boolean = False) As InsCollection(Of LossHistoryViolationCodeType)
            Get
                Return m_LossHistoryViolationCodeTypes
            End Get
        End Property

#End Region

#End Region
    End Class

End Namespace
