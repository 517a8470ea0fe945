' Holds the UI configuration and premium audit lookup tables as typed in-memory collections and
' answers queries over them. The constructor that takes a DataSet calls LoadData, which copies
' each named table into its own InsCollection field; the class offers no way to replace those
' fields afterwards. Each table then gets a property for the whole collection, and most also get
' an ID lookup through ItemByKey or narrower lists through Filter, each driven by a lambda over
' item fields. Several lists also take an effective date and keep only rows whose StartDate to
' EndDate range covers it. The premium audit field configuration queries chain one filter onto
' another, and the fields carry DataMember names so the loaded collections travel with the object
' when it is serialized.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.UIConfigData
Namespace Global.Diamond.Common.StaticDataManager
    ''' <summary>
    ''' The contract namespace and the Name on each DataMember fix the serialized names, so renaming
    ''' a field or property leaves the wire format unchanged, while editing these strings breaks
    ''' exchange with peers that still use the old names.
    ''' </summary>
    <DataContract(Namespace:="http://www.ralrolor.example/common/objects/1.0")> _
    Public Class UIConfigData
        Inherits DataObjectBase

        ''' <summary>
        ''' Table names for LoadData: each constant is passed together with the collection of the
        ''' same element type, so a new table needs a constant here, a field below and a call in
        ''' LoadData, all kept in step.
        ''' </summary>
        Public Class TableAlias
            Public Const UIConfig As String = "UIConfig"
            Public Const UIConfigCategoryType As String = "UIConfigCategoryType"
            Public Const UIConfigDefault As String = "UIConfigDefault"
            Public Const UIConfigObjectType As String = "UIConfigObjectType"
            Public Const UIConfigPackageFieldType As String = "UIConfigPackageFieldType"
            Public Const UIConfigPackageType As String = "UIConfigPackageType"
            Public Const UIConfigPackageTypeOverride As String = "UIConfigPackageTypeOverride"
            Public Const UIConfigCSLPackageTypeOverride As String = "UIConfigCSLPackageTypeOverride"
            Public Const UIConfigParentType As String = "UIConfigParentType"
            Public Const UIPremiumAuditFieldType As String = "UIPremiumAuditFieldType"
            Public Const UIPremiumAuditDataType As String = "UIPremiumAuditDataType"
            Public Const UIPremiumAuditNodeType As String = "UIPremiumAuditNodeType"
            Public Const UIPremiumAuditFieldConfiguration As String = "UIPremiumAuditFieldConfiguration"
            Public Const UIPremiumAuditFieldConfigurationCoverageCodeLink As String = "UIPremiumAuditFieldConfigurationCoverageCodeLink"
            Public Const UIPremiumAuditFieldTypePDetailFieldsLink As String = "UIPremiumAuditFieldTypePDetailFieldsLink"
        End Class

        ''' <summary>
        ''' The initializers give every collection an empty starting value under both constructors.
        ''' DataContractSerializer does not run constructors or field initializers when it rebuilds
        ''' an object, so after deserialization a collection whose member is missing from the
        ''' payload is Nothing rather than empty.
        ''' </summary>
        <DataMember(Name:="UIConfigs")> Private m_UIConfigs As New InsCollection(Of UIConfig)

        <DataMember(Name:="UIConfigCategoryTypes")> Private m_UIConfigCategoryTypes As New InsCollection(Of UIConfigCategoryType)

        <DataMember(Name:="UIConfigDefaults")> Private m_UIConfigDefaults As New InsCollection(Of UIConfigDefault)

        <DataMember(Name:="UIConfigObjectTypes")> Private m_UIConfigObjectTypes As New InsCollection(Of UIConfigObjectType)

        <DataMember(Name:="UIConfigPackageTypes")> Private m_UIConfigPackageTypes As New InsCollection(Of UIConfigPackageType)

        <DataMember(Name:="UIConfigPackageTypeOverrides")> Private m_UIConfigPackageTypeOverrides As New InsCollection(Of UIConfigPackageTypeOverride)

        ''' <summary>
        ''' Unlike the other date-filtered rows, these are also matched when their CompanyStateLOBId
        ''' is 0 in the CSL filter further down.
        ''' </summary>
        <DataMember(Name:="UIConfigCSLPackageTypeOverrides")> Private m_UIConfigCSLPackageTypeOverrides As New InsCollection(Of UIConfigCSLPackageTypeOverride)

        <DataMember(Name:="UIConfigPackageFieldTypes")> Private m_UIConfigPackageFieldTypes As New InsCollection(Of UIConfigPackageFieldType)

        <DataMember(Name:="UIConfigParentTypes")> Private m_UIConfigParentTypes As New InsCollection(Of UIConfigParentType)

        <DataMember(Name:="UIPremiumAuditFieldTypes")> Private m_UIPremiumAuditFieldTypes As New InsCollection(Of UIPremiumAuditFieldType)

        <DataMember(Name:="UIPremiumAuditDataTypes")> Private m_UIPremiumAuditDataTypes As New InsCollection(Of UIPremiumAuditDataType)

        <DataMember(Name:="UIPremiumAuditNodeTypes")> Private m_UIPremiumAuditNodeTypes As New InsCollection(Of UIPremiumAuditNodeType)

        ''' <summary>
        ''' Reached only through the private property below, so outside code sees these rows through
        ''' the CSL and date filter, the node filter or the single-ID lookup.
        ''' </summary>
        <DataMember(Name:="UIPremiumAuditFieldConfigurations")> Private m_UIPremiumAuditFieldConfigurations As New InsCollection(Of UIPremiumAuditFieldConfiguration)

        ''' <summary>
        ''' Also behind a private property; the only public way in is the filter by field
        ''' configuration ID.
        ''' </summary>
        <DataMember(Name:="UIPremiumAuditFieldConfigurationCoverageCodeLinks")> Private m_UIPremiumAuditFieldConfigurationCoverageCodeLinks As New InsCollection(Of UIPremiumAuditFieldConfigurationCoverageCodeLink)

        <DataMember(Name:="UIPremiumAuditFieldTypePDetailFieldsLinks")> Private m_UIPremiumAuditFieldTypePDetailFieldsLinks As New InsCollection(Of UIPremiumAuditFieldTypePDetailFieldsLink)

        ''' <summary>
        ''' Returns the same value for every instance, whatever tables were loaded; HashCacheKey
        ''' below does the same.
        ''' </summary>
        Public Overrides ReadOnly Property DataCacheKey() As String
            Get
                Return String.Empty
            End Get
        End Property

        Public Overrides ReadOnly Property HashCacheKey() As String
            Get
                Return String.Empty
            End Get
        End Property

        ''' <summary>
        ''' Builds an instance with every collection empty, because LoadData is not called here.
        ''' </summary>
        Public Sub New()
            Call MyBase.New(0)
        End Sub

        ''' <summary>
        ''' Loads every table first and then stores cacheEdition in the base-class field
        ''' m_CacheEdition; the base constructor gets the same argument as in the parameterless
        ''' constructor.
        ''' </summary>
        Public Sub New(ByVal sourceData As DataSet, ByVal cacheEdition As Integer)
            Call MyBase.New(0)
            Call LoadData(sourceData)
            m_CacheEdition = cacheEdition
        End Sub

        ''' <summary>
        ''' Fills each collection from sourceData with the generic LoadData, once per table, passing
        ''' Nothing as the last argument every time. Each call names a different field and a
        ''' different TableAlias constant, so a table missing from this list keeps its empty
        ''' collection.
        ''' </summary>
        Protected Overrides Sub LoadData(ByVal sourceData As DataSet)
            Call LoadData(Of UIConfigCategoryType)(sourceData, TableAlias.UIConfigCategoryType, m_UIConfigCategoryTypes, Nothing)
            Call LoadData(Of UIConfigCSLPackageTypeOverride)(sourceData, TableAlias.UIConfigCSLPackageTypeOverride, m_UIConfigCSLPackageTypeOverrides, Nothing)
            Call LoadData(Of UIConfigDefault)(sourceData, TableAlias.UIConfigDefault, m_UIConfigDefaults, Nothing)
            Call LoadData(Of UIConfigObjectType)(sourceData, TableAlias.UIConfigObjectType, m_UIConfigObjectTypes, Nothing)
            Call LoadData(Of UIConfigPackageFieldType)(sourceData, TableAlias.UIConfigPackageFieldType, m_UIConfigPackageFieldTypes, Nothing)
            Call LoadData(Of UIConfigPackageTypeOverride)(sourceData, TableAlias.UIConfigPackageTypeOverride, m_UIConfigPackageTypeOverrides, Nothing)
            Call LoadData(Of UIConfigPackageType)(sourceData, TableAlias.UIConfigPackageType, m_UIConfigPackageTypes, Nothing)
            Call LoadData(Of UIConfigParentType)(sourceData, TableAlias.UIConfigParentType, m_UIConfigParentTypes, Nothing)
            Call LoadData(Of UIConfig)(sourceData, TableAlias.UIConfig, m_UIConfigs, Nothing)
            Call LoadData(Of UIPremiumAuditFieldType)(sourceData, TableAlias.UIPremiumAuditFieldType, m_UIPremiumAuditFieldTypes, Nothing)
            Call LoadData(Of UIPremiumAuditDataType)(sourceData, TableAlias.UIPremiumAuditDataType, m_UIPremiumAuditDataTypes, Nothing)
            Call LoadData(Of UIPremiumAuditNodeType)(sourceData, TableAlias.UIPremiumAuditNodeType, m_UIPremiumAuditNodeTypes, Nothing)
            Call LoadData(Of UIPremiumAuditFieldConfiguration)(sourceData, TableAlias.UIPremiumAuditFieldConfiguration, m_UIPremiumAuditFieldConfigurations, Nothing)
            Call LoadData(Of UIPremiumAuditFieldConfigurationCoverageCodeLink)(sourceData, TableAlias.UIPremiumAuditFieldConfigurationCoverageCodeLink, m_UIPremiumAuditFieldConfigurationCoverageCodeLinks, Nothing)
            Call LoadData(Of UIPremiumAuditFieldTypePDetailFieldsLink)(sourceData, TableAlias.UIPremiumAuditFieldTypePDetailFieldsLink, m_UIPremiumAuditFieldTypePDetailFieldsLinks, Nothing)
        End Sub

#Region "UIConfig"
        ''' <summary>
        ''' Returns the field itself, not a copy, so changes a caller makes to this collection are
        ''' seen by every filter that reads it.
        ''' </summary>
        Public ReadOnly Property UIConfigs As InsCollection(Of UIConfig)
            Get
                Return m_UIConfigs
            End Get
        End Property

        ''' <summary>
        ''' Keeps rows for one company-state-LOB and package type whose date range covers
        ''' effectiveDate. Both ends are inclusive, so a row whose EndDate equals effectiveDate
        ''' still matches. Date carries a time of day, so an effectiveDate later on that day than
        ''' the stored EndDate fails the test.
        ''' </summary>
        Public ReadOnly Property UIConfigsFilteredByCSLPackageDate(ByVal companyStateLobId As Integer, ByVal uiConfigPackageTypeId As Integer, ByVal effectiveDate As Date) As InsCollection(Of UIConfig)
            Get
                Return UIConfigs.Filter(Function(x As UIConfig) x.CompanyStateLOBId = companyStateLobId AndAlso x.UIConfigPackageTypeID = uiConfigPackageTypeId AndAlso x.StartDate <= effectiveDate AndAlso x.EndDate >= effectiveDate)
            End Get
        End Property

        ''' <summary>
        ''' Default makes this the class indexer, so data(cslId, objectTypeId, effectiveDate) calls
        ''' it without naming the property. It differs from the package filter above only in testing
        ''' UIConfigObjectTypeId instead of UIConfigPackageTypeID.
        ''' </summary>
        Default Public ReadOnly Property UIConfigsFilteredByCSLObjectDate(ByVal companyStateLobId As Integer, ByVal uiConfigObjectTypeId As Integer, ByVal effectiveDate As Date) As InsCollection(Of UIConfig)
            Get
                Return UIConfigs.Filter(Function(x As UIConfig) x.CompanyStateLOBId = companyStateLobId AndAlso x.UIConfigObjectTypeId = uiConfigObjectTypeId AndAlso x.StartDate <= effectiveDate AndAlso x.EndDate >= effectiveDate)
            End Get
        End Property
#End Region

#Region "UIConfigCategoryType"
        Public ReadOnly Property UIConfigCategoryTypes As InsCollection(Of UIConfigCategoryType)
            Get
                Return m_UIConfigCategoryTypes
            End Get
        End Property

        ''' <summary>
        ''' Looks up a category type by ID through ItemByKey with one equality predicate; the other
        ''' single-ID lookups in this class follow the same pattern.
        ''' </summary>
        Public ReadOnly Property UIConfigCategoryType(ByVal uiConfigCategoryTypeId As Integer) As UIConfigCategoryType
            Get
                Return UIConfigCategoryTypes.ItemByKey(Function(x) x.UIConfigCategoryTypeId = uiConfigCategoryTypeId)
            End Get
        End Property
#End Region

#Region "UIConfigDefault"
        Public ReadOnly Property UIConfigDefaults As InsCollection(Of UIConfigDefault)
            Get
                Return m_UIConfigDefaults
            End Get
        End Property

        ''' <summary>
        ''' Matches on parent and category type together, with no date test, so every default with
        ''' that pair comes back whatever its dates.
        ''' </summary>
        Public ReadOnly Property UIConfigDefaultsFilteredByParentCategory(ByVal uiConfigParentTypeId As Integer, ByVal uiConfigCategoryTypeId As Integer) As InsCollection(Of UIConfigDefault)
            Get
                Return m_UIConfigDefaults.Filter(Function(x As UIConfigDefault) x.UIConfigParentTypeId = uiConfigParentTypeId AndAlso x.UIConfigCategoryTypeId = uiConfigCategoryTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Selects defaults by package type alone; it reads the field directly, which is the same
        ''' collection the UIConfigDefaults property returns.
        ''' </summary>
        Public ReadOnly Property UIConfigDefaultsFilteredByPackageId(ByVal uiConfigPackageTypeId As Integer) As InsCollection(Of UIConfigDefault)
            Get
                Return m_UIConfigDefaults.Filter(Function(x As UIConfigDefault) x.UIConfigPackageTypeId = uiConfigPackageTypeId)
            End Get
        End Property
#End Region

#Region "UIConfigObjectType"
        Public ReadOnly Property UIConfigObjectTypes As InsCollection(Of UIConfigObjectType)
            Get
                Return m_UIConfigObjectTypes
            End Get
        End Property

        Public ReadOnly Property UIConfigObjectType(ByVal uiConfigObjectTypeId As Integer) As UIConfigObjectType
            Get
                Return UIConfigObjectTypes.ItemByKey(Function(x) x.UIConfigObjectTypeId = uiConfigObjectTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns one object type for a category, parent and LOB category trio. Nothing here stops
        ''' two rows from sharing a trio, so uniqueness rests on the loaded data.
        ''' </summary>
        Public ReadOnly Property UIConfigObjectTypeFilterByCategoryParentLobCategory(ByVal uiConfigCategoryTypeId As Integer, ByVal uiConfigParentTypeId As Integer, ByVal lobCategoryId As Integer) As UIConfigObjectType
            Get
                Return UIConfigObjectTypes.ItemByKey(Function(x) x.UIConfigCategoryTypeId = uiConfigCategoryTypeId AndAlso x.UIConfigParentTypeId = uiConfigParentTypeId AndAlso x.LobCategoryId = lobCategoryId)
            End Get
        End Property
#End Region

#Region "UIConfigPackageType"
        Public ReadOnly Property UIConfigPackageTypes As InsCollection(Of UIConfigPackageType)
            Get
                Return m_UIConfigPackageTypes
            End Get
        End Property

        Public ReadOnly Property UIConfigPackageType(ByVal uiConfigPackageTypeId As Integer) As UIConfigPackageType
            Get
                Return UIConfigPackageTypes.ItemByKey(Function(x) x.UIConfigPackageTypeId = uiConfigPackageTypeId)
            End Get
        End Property
#End Region


#Region "UIConfigPackageTypeOverride"
        Public ReadOnly Property UIConfigPackageTypeOverrides As InsCollection(Of UIConfigPackageTypeOverride)
            Get
                Return m_UIConfigPackageTypeOverrides
            End Get
        End Property

        ''' <summary>
        ''' Has no company-state-LOB test: it keeps every override for the package type whose
        ''' inclusive date range covers effectiveDate.
        ''' </summary>
        Public ReadOnly Property UIConfigPackageTypeOverridesFilteredByDate(ByVal uiconfigPackageTypeId As Integer, ByVal effectiveDate As Date) As InsCollection(Of UIConfigPackageTypeOverride)
            Get
                Return UIConfigPackageTypeOverrides.Filter(Function(x As UIConfigPackageTypeOverride) x.UIConfigPackageTypeId = uiconfigPackageTypeId AndAlso x.StartDate <= effectiveDate AndAlso x.EndDate >= effectiveDate)
            End Get
        End Property

        ''' <summary>
        ''' Looks up one override by its own ID rather than by package type, and applies no date
        ''' test.
        ''' </summary>
        Public ReadOnly Property UIConfigPackageTypeOverride(ByVal uiConfigPackageTypeOverrideId As Integer) As UIConfigPackageTypeOverride
            Get
                Return UIConfigPackageTypeOverrides.ItemByKey(Function(x As UIConfigPackageTypeOverride) x.UIConfigPackageTypeOverrideId = uiConfigPackageTypeOverrideId)
            End Get
        End Property

#End Region


#Region "UIConfigCSLPackageTypeOverride"
        Public ReadOnly Property UIConfigCSLPackageTypeOverrides As InsCollection(Of UIConfigCSLPackageTypeOverride)
            Get
                Return m_UIConfigCSLPackageTypeOverrides
            End Get
        End Property

        Public ReadOnly Property UIConfigCSLPackageTypeOverridesFilteredByCSLObjectDate(ByVal companyStateLobId As Integer, ByVal uiConfigObjectTypeId As Integer, ByVal effectiveDate As Date) As InsCollection(Of UIConfigCSLPackageTypeOverride)
            Get
                ' Rows with CompanyStateLOBId 0 match whatever companyStateLobId is passed,
                ' alongside rows with the exact value. For companyStateLobId 12, rows holding 12
                ' and rows holding 0 both pass while rows holding 7 do not, so one result can mix
                ' both kinds. Or evaluates both comparisons, which gives the same answer as OrElse
                ' here.
                Return UIConfigCSLPackageTypeOverrides.Filter(Function(x As UIConfigCSLPackageTypeOverride) (x.CompanyStateLOBId = companyStateLobId Or x.CompanyStateLOBId = 0) AndAlso x.UIConfigObjectTypeId = uiConfigObjectTypeId AndAlso x.StartDate <= effectiveDate AndAlso x.EndDate >= effectiveDate)
            End Get
        End Property

        Public ReadOnly Property UIConfigCSLPackageTypeOverride(ByVal UIConfigCSLPackageTypeOverrideId As Integer) As UIConfigCSLPackageTypeOverride
            Get
                ' Lookup by override ID only, with no date or company-state-LOB test.
                Return UIConfigCSLPackageTypeOverrides.ItemByKey(Function(x As UIConfigCSLPackageTypeOverride) x.UIConfigCSLPackageTypeOverrideId = UIConfigCSLPackageTypeOverrideId)
            End Get
        End Property
#End Region


#Region "UIConfigPackageFieldType"
        Public ReadOnly Property UIConfigPackageFieldTypes As InsCollection(Of UIConfigPackageFieldType)
            Get
                Return m_UIConfigPackageFieldTypes
            End Get
        End Property

        Public ReadOnly Property UIConfigPackageFieldType(ByVal uiConfigPackageFieldTypeId As Integer) As UIConfigPackageFieldType
            Get
                Return UIConfigPackageFieldTypes.ItemByKey(Function(x) x.UIConfigPackageFieldTypeId = uiConfigPackageFieldTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Lists the field types under one package type; UIConfigPackageType above fetches that
        ''' package type row itself by the same ID.
        ''' </summary>
        Public ReadOnly Property UIConfigPackageFieldTypesFilteredByConfigPackageTypeId(ByVal uiConfigPackageTypeId As Integer) As InsCollection(Of UIConfigPackageFieldType)
            Get
                Return UIConfigPackageFieldTypes.Filter(Function(x) x.UIConfigPackageTypeId = uiConfigPackageTypeId)
            End Get
        End Property
#End Region


#Region "UIConfigParentType"
        Public ReadOnly Property UIConfigParentTypes As InsCollection(Of UIConfigParentType)
            Get
                Return m_UIConfigParentTypes
            End Get
        End Property

        Public ReadOnly Property UIConfigParentType(ByVal uiConfigParentTypeId As Integer) As UIConfigParentType
            Get
                ' Single lookup by parent type ID; the UIConfigDefaults and object type queries
                ' take the same ID as one of their keys.
                Return UIConfigParentTypes.ItemByKey(Function(x) x.UIConfigParentTypeId = uiConfigParentTypeId)
            End Get
        End Property
#End Region

#Region "UIPremiumAuditFieldType"
        Public ReadOnly Property UIPremiumAuditFieldTypes As InsCollection(Of UIPremiumAuditFieldType)
            Get
                Return m_UIPremiumAuditFieldTypes
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldType(ByVal uiPremiumAuditFieldTypeId As Integer) As UIPremiumAuditFieldType
            Get
                ' Single lookup by premium audit field type ID; the same ID is the key for the
                ' PDetailFields link filter further down.
                Return UIPremiumAuditFieldTypes.ItemByKey(Function(x) x.UIPremiumAuditFieldTypeId = uiPremiumAuditFieldTypeId)
            End Get
        End Property
#End Region

#Region "UIPremiumAuditDataType"
        Public ReadOnly Property UIPremiumAuditDataTypes As InsCollection(Of UIPremiumAuditDataType)
            Get
                Return m_UIPremiumAuditDataTypes
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditDataType(ByVal uiPremiumAuditDataTypeId As Integer) As UIPremiumAuditDataType
            Get
                ' Single lookup by premium audit data type ID.
                Return UIPremiumAuditDataTypes.ItemByKey(Function(x) x.UIPremiumAuditDataTypeId = uiPremiumAuditDataTypeId)
            End Get
        End Property
#End Region

#Region "UIPremiumAuditFieldNodeType"
        Public ReadOnly Property UIPremiumAuditNodeTypes As InsCollection(Of UIPremiumAuditNodeType)
            Get
                Return m_UIPremiumAuditNodeTypes
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditNodeTypesFilteredByParent(ByVal parent As Integer) As InsCollection(Of UIPremiumAuditNodeType)
            Get
                ' Keeps node types whose UIPremiumAuditNodeTypeParent equals parent, the rows
                ' recorded under that one value; walking several levels takes one call per level.
                Return m_UIPremiumAuditNodeTypes.Filter(Function(x As UIPremiumAuditNodeType) x.UIPremiumAuditNodeTypeParent = parent)
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditNodeType(ByVal uiPremiumAuditNodeTypeId As Integer) As UIPremiumAuditNodeType
            Get
                ' Single lookup by node type ID, with no parent test.
                Return UIPremiumAuditNodeTypes.ItemByKey(Function(x) x.UIPremiumAuditNodeTypeId = uiPremiumAuditNodeTypeId)
            End Get
        End Property
#End Region

#Region "UIPremiumAuditFieldConfiguration"
        ''' <summary>
        ''' Private, so outside code cannot list all field configurations and must use the filters
        ''' or the ID lookup below.
        ''' </summary>
        Private ReadOnly Property UIPremiumAuditFieldConfigurations As InsCollection(Of UIPremiumAuditFieldConfiguration)
            Get
                Return m_UIPremiumAuditFieldConfigurations
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldConfigurationsFilteredByNodeId(ByVal companyStateLobId As Integer, ByVal effectiveDate As Date, ByVal uiPremiumAuditNodeTypeId As Integer) As InsCollection(Of UIPremiumAuditFieldConfiguration)
            Get
                ' Narrows in two passes: first by company-state-LOB and inclusive date range, then
                ' by node type. The node type ID comes last in the argument list, after the values
                ' passed to the inner filter.
                Return UIPremiumAuditFieldConfigurationFilteredByCSLObjectDate(companyStateLobId, effectiveDate).Filter(Function(x As UIPremiumAuditFieldConfiguration) x.UIPremiumAuditNodeTypeId = uiPremiumAuditNodeTypeId)
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldConfiguration(ByVal uiPremiumAuditFieldConfigurationId As Integer) As UIPremiumAuditFieldConfiguration
            Get
                ' Looks up by ID with no date or company-state-LOB test, so it can return a row
                ' that the filters would leave out for a given effectiveDate.
                Return UIPremiumAuditFieldConfigurations.ItemByKey(Function(x) x.UIPremiumAuditFieldConfigurationId = uiPremiumAuditFieldConfigurationId)
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldConfigurationFilteredByCSLObjectDate(ByVal companyStateLobId As Integer, ByVal effectiveDate As Date) As InsCollection(Of UIPremiumAuditFieldConfiguration)
            Get
                ' Uses the same inclusive StartDate and EndDate rule as the UIConfig filters, but
                ' with no CompanyStateLOBId 0 case: only exact matches pass.
                Return UIPremiumAuditFieldConfigurations.Filter(Function(x As UIPremiumAuditFieldConfiguration) x.CompanyStateLOBId = companyStateLobId AndAlso x.StartDate <= effectiveDate AndAlso x.EndDate >= effectiveDate)
            End Get
        End Property
#End Region

#Region "UIPremiumAuditFieldConfigurationCoverageCodeLink"
        Private ReadOnly Property UIPremiumAuditFieldConfigurationCoverageCodeLinks As InsCollection(Of UIPremiumAuditFieldConfigurationCoverageCodeLink)
            Get
                ' Private like the field configuration collection, so the links are reachable only
                ' through the filter below.
                Return m_UIPremiumAuditFieldConfigurationCoverageCodeLinks
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldConfigurationCoverageCodeLinksFilteredByFieldConfigurationId(ByVal uiPremiumAuditFieldConfigurationTypeId As Integer) As InsCollection(Of UIPremiumAuditFieldConfigurationCoverageCodeLink)
            Get
                ' The argument is compared with UIPremiumAuditFieldConfigurationId, the ID that
                ' the field configuration lookup above takes, and every link carrying that value
                ' comes back.
                Return UIPremiumAuditFieldConfigurationCoverageCodeLinks.Filter(Function(x As UIPremiumAuditFieldConfigurationCoverageCodeLink) x.UIPremiumAuditFieldConfigurationId = uiPremiumAuditFieldConfigurationTypeId)
            End Get
        End Property
#End Region

#Region "UIPremiumAuditFieldTypePDetailFieldsLinks"
        ''' <summary>
        ''' Public, unlike the two premium audit collections above, so callers can list every field
        ''' type link directly.
        ''' </summary>
        Public ReadOnly Property UIPremiumAuditFieldTypePDetailFieldsLinks As InsCollection(Of UIPremiumAuditFieldTypePDetailFieldsLink)
            Get
                Return m_UIPremiumAuditFieldTypePDetailFieldsLinks
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldTypePDetailFieldsLinksFilteredByUIAuditFieldTypeId(ByVal uiPremiumAuditFieldTypeId As Integer) As InsCollection(Of UIPremiumAuditFieldTypePDetailFieldsLink)
            Get
                ' Keeps every link for one premium audit field type, whatever its PDetailFieldsId
                ' and PDetailTablesId.
                Return UIPremiumAuditFieldTypePDetailFieldsLinks.Filter(Function(x As UIPremiumAuditFieldTypePDetailFieldsLink) x.UIPremiumAuditFieldTypeId = uiPremiumAuditFieldTypeId)
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldTypePDetailFieldsLinksFilteredByPDetailFieldsId(ByVal pdetailFieldsId As Integer) As InsCollection(Of UIPremiumAuditFieldTypePDetailFieldsLink)
            Get
                ' Keeps every link for one PDetailFieldsId, across all field types and tables.
                Return UIPremiumAuditFieldTypePDetailFieldsLinks.Filter(Function(x As UIPremiumAuditFieldTypePDetailFieldsLink) x.PDetailFieldsId = pdetailFieldsId)
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldTypePDetailFieldsLinksFilteredByPDetailTablesId(ByVal pdetailTablesId As Integer) As InsCollection(Of UIPremiumAuditFieldTypePDetailFieldsLink)
            Get
                ' Keeps every link for one PDetailTablesId, across all field types and fields.
                Return UIPremiumAuditFieldTypePDetailFieldsLinks.Filter(Function(x As UIPremiumAuditFieldTypePDetailFieldsLink) x.PDetailTablesId = pdetailTablesId)
            End Get
        End Property

        Public ReadOnly Property UIPremiumAuditFieldTypePDetailFieldsLink(ByVal uiPremiumAuditFieldTypeId As Integer, ByVal pdetailFieldsId As Integer, ByVal pdetailTablesId As Integer) As UIPremiumAuditFieldTypePDetailFieldsLink
            Get
                ' Needs all three IDs to match: the one-column filters above return every link
                ' sharing a single value, while this returns one link for the full combination,
                ' and only the loaded data keeps that combination unique.
                Return UIPremiumAuditFieldTypePDetailFieldsLinks.ItemByKey(Function(x) x.UIPremiumAuditFieldTypeId = uiPremiumAuditFieldTypeId AndAlso x.PDetailFieldsId = pdetailFieldsId AndAlso x.PDetailTablesId = pdetailTablesId)
            End Get
        End Property
#End Region

    End Class
End Namespace
