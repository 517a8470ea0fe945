' Holds one version's coverage user-interface reference data as typed collections, filled once
' from a DataSet when the object is built and exchanged as a data contract. The constructor stores
' the version, then LoadData copies each of the 17 aliased tables in TableAlias into its own
' collection field, and only after that records the cache edition. The public read-only properties
' either hand back a whole collection or build a filtered subset on each call. In those filters, a
' zero in a row's BusinessInterfaceSourceTypeId or ProgramTypeId column acts as a wildcard. A true
' isPendingAudit flag narrows results to entries that are auditable themselves or have an
' auditable group or link. The nested DataTableStore reads raw DataTables from a DataSet kept in a
' named cache instead of using these collections.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Runtime.Serialization
Imports Microsoft.Practices.EnterpriseLibrary.Caching
Imports Diamond.Common.Objects
Imports Diamond.Common.StaticDataManager.Objects.UICoverageData

Namespace Global.Diamond.Common.StaticDataManager

    ''' <summary>
    ''' Under data contract serialization only the fields marked DataMember below are written and
    ''' read. The namespace string is part of the contract's identity, so changing it breaks
    ''' exchange with any peer built against the current value.
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class UICoverageData
        Inherits DataObjectBase


#Region " DataSet Schema "

        ''' <summary>
        ''' Each constant's value equals its own name and is the table name LoadData looks up in the
        ''' source DataSet. Renaming a value means the incoming DataSet must use the new table name
        ''' too, or that collection will not be filled from it.
        ''' </summary>
        Public Class TableAlias
            Public Const UICoverageNodeType As String = "UICoverageNodeType"
            Public Const UICoverageGroupType As String = "UICoverageGroupType"
            Public Const UICoverageItemType As String = "UICoverageItemType"
            Public Const UICoverageItemCategoryType As String = "UICoverageItemCategoryType"
            Public Const UICoverageItemDataType As String = "UICoverageItemDataType"
            Public Const UICoverageMasterCoverageType As String = "UICoverageMasterCoverageType"
            Public Const UICoverageGroupItemLink As String = "UICoverageGroupItemLink"
            Public Const UICoverageScheduledCoverageItemType As String = "UICoverageScheduledCoverageItemType"
            ''' <summary>
            ''' The two CoverageCodeLink aliases feed collections whose element types drop the Link
            ''' suffix (UICoverageItemTypeCoverageCode and
            ''' UICoverageScheduledCoverageItemTypeCoverageCode), so in LoadData the alias and the
            ''' element type name do not match.
            ''' </summary>
            Public Const UICoverageItemTypeCoverageCodeLink As String = "UICoverageItemTypeCoverageCodeLink"
            Public Const UICoverageScheduledCoverageItemTypeCoverageCodeLink As String = "UICoverageScheduledCoverageItemTypeCoverageCodeLink"
            Public Const UICoverageScheduledCoverageParentType As String = "UICoverageScheduledCoverageParentType"
            Public Const UICoverageItemTypeScheduledCoverageParentTypeLink As String = "UICoverageItemTypeScheduledCoverageParentTypeLink"
            Public Const UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink As String = "UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink"
            Public Const UICoverageItemDefault As String = "UICoverageItemDefault"
            Public Const UICoverageScheduledCoverageItemDefault As String = "UICoverageScheduledCoverageItemDefault"
            Public Const UICoverageGroupScheduledCoverageItemLink As String = "UICoverageGroupScheduledCoverageItemLink"
            ''' <summary>
            ''' This alias loads the collection exposed by
            ''' UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLinks, whose backing field
            ''' is the one field named in the singular.
            ''' </summary>
            Public Const UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink As String = "UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink"
        End Class

        ''' <summary>
        ''' Gives raw DataTable access to a DataSet stored in a cache, as opposed to the typed
        ''' collections of the outer class. It depends on the cache manager name and data key that
        ''' its constructor passes to DataTableStoreBase.
        ''' </summary>
        Public Class DataTableStore
            Inherits DataTableStoreBase

            Protected Const CommonCacheKey As String = "UICoverageData_Common"

            ''' <summary>
            ''' Nothing is held locally, so every read resolves the cache manager by name and
            ''' fetches the item again, and each call sees whatever the cache holds at that moment.
            ''' </summary>
            Protected ReadOnly Property CommonDataSet() As DataSet
                Get
                    Dim cacheManager As ICacheManager

                    cacheManager = CacheFactory.GetCacheManager(Me.CacheManagerName)
                    ' The cached item is cast to DataSet, so an entry stored under this key with
                    ' any other type makes the cast throw here.
                    Return CType(cacheManager.Item(Me.DataCacheKey), DataSet)
                End Get
            End Property 'CommonDataSet

            ''' <summary>
            ''' Returns the named table from the cached DataSet, or throws with a message naming the
            ''' cache manager and key, so a caller always gets a table or an exception.
            ''' </summary>
            Protected Friend Function RetrieveTable(ByVal tableName As String) As DataTable
                ' Only Nothing is rejected up front; any other string, including an empty one,
                ' goes on to the lookup and is reported by the second check if no table answers to
                ' it.
                If tableName Is Nothing Then Throw New Exception("No table name specified.")

                ' The DataTableCollection name indexer tries an exact match first and can fall
                ' back to a case-insensitive one, so the table found may be spelled differently
                ' from the requested name.
                Dim reviewTable As DataTable = CommonDataSet.Tables(tableName)
                If reviewTable Is Nothing Then Throw New Exception("Unable to retrieve DataTable '" & tableName & "' from dataset in CacheManager '" & Me.CacheManagerName & "' key '" & Me.DataCacheKey & "'")

                ' This renames the table inside the cached DataSet to the caller's spelling. For
                ' example, asking for "uicoveragenodetype" can find "UICoverageNodeType" and leave
                ' it renamed for every other reader of the same cached DataSet.
                reviewTable.TableName = tableName

                Return reviewTable
            End Function 'RetrieveTable

            ''' <summary>
            ''' Both values pass straight to the base class, which is where CommonDataSet and
            ''' RetrieveTable get CacheManagerName and DataCacheKey.
            ''' </summary>
            Public Sub New(ByVal cacheManagerName As String, ByVal dataCacheKey As String)
                MyBase.New(cacheManagerName, dataCacheKey)
            End Sub 'New

        End Class 'DataTableStore

#End Region

#Region " Data Cache Keys "

        ''' <summary>
        ''' The key carries the version, so each version has its own cache entry; for VersionId 42
        ''' this gives "UICoverageData:42".
        ''' </summary>
        Public Overrides ReadOnly Property DataCacheKey() As String
            Get
                Return "UICoverageData:" & VersionId
            End Get
        End Property

        ''' <summary>
        ''' The different prefix keeps hash entries apart from data entries in the same cache; for
        ''' VersionId 42 this gives "UICoverageData_Hashes:42".
        ''' </summary>
        Public Overrides ReadOnly Property HashCacheKey() As String
            Get
                Return "UICoverageData_Hashes:" & VersionId
            End Get
        End Property

#End Region

#Region " Constructors "

        ''' <summary>
        ''' The base receives only userTypeId. The remaining values are applied in a fixed order:
        ''' version, then table load, then cache edition.
        ''' </summary>
        Public Sub New(ByVal sourceData As DataSet, ByVal versionId As Integer, ByVal userTypeId As Integer, ByVal cacheEdition As Integer)
            MyBase.New(userTypeId)

            ' The version is set before loading, so VersionId, DataCacheKey and HashCacheKey
            ' already reflect this version while LoadData runs.
            m_VersionID = versionId

            ' Fills every collection field from sourceData through the override below.
            LoadData(sourceData)

            ' The cache edition is stored only after the load has finished, so an exception in
            ' LoadData leaves it unset.
            m_CacheEdition = cacheEdition
        End Sub 'New

#End Region

#Region " DataSet Load Routine "

        ''' <summary>
        ''' Maps each table alias to its collection through the generic base LoadData, one call per
        ''' table. Every call passes Nothing as the last argument. The target fields are created by
        ''' their initializers, so none is Nothing when these calls run. A new table needs an alias,
        ''' a field, a call here and accessor properties.
        ''' </summary>
        Protected Overrides Sub LoadData(ByVal sourceData As DataSet)
            LoadData(Of UICoverageNodeType)(sourceData, TableAlias.UICoverageNodeType, m_UICoverageNodeTypes, Nothing)
            LoadData(Of UICoverageGroupType)(sourceData, TableAlias.UICoverageGroupType, m_UICoverageGroupTypes, Nothing)
            LoadData(Of UICoverageItemType)(sourceData, TableAlias.UICoverageItemType, m_UICoverageItemTypes, Nothing)
            LoadData(Of UICoverageItemCategoryType)(sourceData, TableAlias.UICoverageItemCategoryType, m_UICoverageItemCategoryTypes, Nothing)
            LoadData(Of UICoverageItemDataType)(sourceData, TableAlias.UICoverageItemDataType, m_UICoverageItemDataTypes, Nothing)
            LoadData(Of UICoverageMasterCoverageType)(sourceData, TableAlias.UICoverageMasterCoverageType, m_UICoverageMasterCoverageTypes, Nothing)
            LoadData(Of UICoverageGroupItemLink)(sourceData, TableAlias.UICoverageGroupItemLink, m_UICoverageGroupItemLinks, Nothing)
            LoadData(Of UICoverageScheduledCoverageItemType)(sourceData, TableAlias.UICoverageScheduledCoverageItemType, m_UICoverageScheduledCoverageItemTypes, Nothing)
            LoadData(Of UICoverageItemTypeCoverageCode)(sourceData, TableAlias.UICoverageItemTypeCoverageCodeLink, m_UICoverageItemTypeCoverageCodes, Nothing)
            LoadData(Of UICoverageScheduledCoverageItemTypeCoverageCode)(sourceData, TableAlias.UICoverageScheduledCoverageItemTypeCoverageCodeLink, m_UICoverageScheduledCoverageItemTypeCoverageCodes, Nothing)
            LoadData(Of UICoverageScheduledCoverageParentType)(sourceData, TableAlias.UICoverageScheduledCoverageParentType, m_UICoverageScheduledCoverageParentTypes, Nothing)
            LoadData(Of UICoverageItemTypeScheduledCoverageParentTypeLink)(sourceData, TableAlias.UICoverageItemTypeScheduledCoverageParentTypeLink, m_UICoverageItemTypeScheduledCoverageParentTypeLinks, Nothing)
            LoadData(Of UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink)(sourceData, TableAlias.UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink, m_UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLinks, Nothing)
            LoadData(Of UICoverageItemDefault)(sourceData, TableAlias.UICoverageItemDefault, m_UICoverageItemDefaults, Nothing)
            LoadData(Of UICoverageScheduledCoverageItemDefault)(sourceData, TableAlias.UICoverageScheduledCoverageItemDefault, m_UICoverageScheduledCoverageItemDefaults, Nothing)
            LoadData(Of UICoverageGroupScheduledCoverageItemLink)(sourceData, TableAlias.UICoverageGroupScheduledCoverageItemLink, m_UICoverageGroupScheduledCoverageItemLinks, Nothing)
            ' The target here is the singular-named field that backs
            ' UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLinks.
            LoadData(Of UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink)(sourceData, TableAlias.UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink, m_UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink, Nothing)
        End Sub 'LoadData

#End Region

#Region " Business Methods "

        ''' <summary>
        ''' A Nothing or empty list counts as "no restriction" and matches any value; otherwise the
        ''' list is scanned in order until a match is found. Example: value 4 with {1, 4} gives
        ''' True, with {1, 2} gives False, and with {} gives True.
        ''' </summary>
        Protected Function IsIntegerInArray(ByVal value As Integer, ByVal list() As Integer) As Boolean
            If list Is Nothing Then
                Return True
            Else
                If list.Length = 0 Then
                    Return True
                Else
                    For Each possibleValue As Integer In list
                        If possibleValue = value Then
                            Return True
                        End If
                    Next possibleValue
                    Return False
                End If
            End If
        End Function 'IsIntegerInArray

#End Region

#Region " Properties "

        ''' <summary>
        ''' Set only by the constructor or by deserialization. It feeds both cache keys.
        ''' </summary>
        Public ReadOnly Property VersionId() As Integer
            Get
                Return m_VersionID
            End Get
        End Property

        'SystemData
        Public Property SystemData() As SystemData
            Get
                Return m_SystemData
            End Get
            Set(ByVal value As SystemData)
                m_SystemData = value
            End Set
        End Property


        Protected ReadOnly Property VersionRow() As System.Data.DataRow
            Get
                Return Nothing
            End Get
        End Property

        Public ReadOnly Property BusinessObject() As String
            Get
                Return VersionRow.Item("business_object").ToString
            End Get
        End Property 'BusinessObject

        Public ReadOnly Property RateObject() As String
            Get
                Return VersionRow.Item("rate_object").ToString
            End Get
        End Property 'RateObject

        Public ReadOnly Property CompanyDll() As String
            Get
                Return VersionRow.Item("company_dll").ToString
            End Get
        End Property 'CompanyDll

        Public ReadOnly Property CompanyId() As Integer
            Get
                Return CType(VersionRow.Item("company_id"), Integer)
            End Get
        End Property

        Public ReadOnly Property StateId() As Integer
            Get
                Return CType(VersionRow.Item("state_id"), Integer)
            End Get
        End Property

        Public ReadOnly Property LobId() As Integer
            Get
                Return CType(VersionRow.Item("lob_id"), Integer)
            End Get
        End Property 'LobId

        Public ReadOnly Property LobCategoryId() As Integer
            Get
                Return CType(VersionRow.Item("lobcategory_id"), Integer)
            End Get
        End Property 'LobCategoryId

#End Region

#Region " UICoverageNodeType driver table "

        ''' <summary>
        ''' Returns the live field itself rather than a copy, so changes a caller makes to it are
        ''' seen by every other reader of this object.
        ''' </summary>
        Public ReadOnly Property UICoverageNodeTypes() As InsCollection(Of UICoverageNodeType)
            Get
                Return m_UICoverageNodeTypes
            End Get
        End Property 'UICoverageNodeTypes

        ''' <summary>
        ''' As the Default property, it lets callers write data(5) to get the node type whose
        ''' UICoverageNodeTypeId is 5, through an ItemByKey lookup on that id.
        ''' </summary>
        Default Public ReadOnly Property UICoverageNodeType(ByVal uiCoverageNodeTypeId As Integer) As UICoverageNodeType
            Get
                Return UICoverageNodeTypes.ItemByKey(Function(x As UICoverageNodeType) x.UICoverageNodeTypeId = uiCoverageNodeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Keeps only top-level nodes (UICoverageNodeType_Parent = 0) of the given coverage
        ''' exposure. Program type and business interface source type each match either exactly or
        ''' through a 0 wildcard in the row. When isPendingAudit is true, a node also needs at least
        ''' one auditable group type that points to it.
        ''' </summary>
        Public ReadOnly Property UICoverageNodeTypesFilteredByCoverageExposureProgramTypeBusinessInterfaceSourceType(ByVal coverageExposureId As Integer, ByVal programTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal isPendingAudit As Boolean) As InsCollection(Of UICoverageNodeType)
            Get
                ' The audit test scans all group types once per candidate node. Example: with
                ' isPendingAudit False the last clause is True at once; with True, node 7 survives
                ' only if some group type has IsAuditable set and UICoverageNodeTypeId = 7.
                Return UICoverageNodeTypes.Filter(Function(x As UICoverageNodeType) x.CoverageExposureId = coverageExposureId AndAlso x.UICoverageNodeType_Parent = 0 _
                AndAlso (x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId OrElse x.BusinessInterfaceSourceTypeId = 0) _
                AndAlso (x.ProgramTypeId = programTypeId OrElse x.ProgramTypeId = 0) AndAlso (Not isPendingAudit OrElse (isPendingAudit AndAlso Not UICoverageGroupTypes.ItemForValue(Function(y As UICoverageGroupType) y.IsAuditable AndAlso y.UICoverageNodeTypeId = x.UICoverageNodeTypeId) Is Nothing)))
            End Get
        End Property

        ''' <summary>
        ''' Returns the children of a given node rather than the top level, with the same
        ''' exact-or-zero matching on program type and business interface source type. It has no
        ''' exposure or audit test. Passing parent 0 returns top-level nodes of every exposure.
        ''' </summary>
        Public ReadOnly Property UICoverageNodeTypesFilteredByParentProgramTypeBusinessInterfaceSourceType(ByVal parent As Integer, ByVal programTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer) As InsCollection(Of UICoverageNodeType)
            Get
                Return UICoverageNodeTypes.Filter(Function(x As UICoverageNodeType) x.UICoverageNodeType_Parent = parent _
                AndAlso (x.ProgramTypeId = programTypeId OrElse x.ProgramTypeId = 0) AndAlso (x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId OrElse x.BusinessInterfaceSourceTypeId = 0))
            End Get
        End Property

#End Region

#Region " UICoverageGroupType driver table "

        Public ReadOnly Property UICoverageGroupTypes() As InsCollection(Of UICoverageGroupType)
            Get
                Return m_UICoverageGroupTypes
            End Get
        End Property 'UICoverageGroupTypes

        ''' <summary>
        ''' Exact match on node id only, with no wildcard. UICoverageGroupType and the lookup at 304
        ''' both narrow through this property.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupTypesFilteredByNodeType(ByVal uiCoverageNodeTypeId As Integer) As InsCollection(Of UICoverageGroupType)
            Get
                Return UICoverageGroupTypes.Filter(Function(x As UICoverageGroupType) x.UICoverageNodeTypeId = uiCoverageNodeTypeId)
            End Get
        End Property

        ''' <summary>
        ''' A row with BusinessInterfaceSourceTypeId 0 applies to every source. Example: for source
        ''' 3, rows with 3 or 0 are kept and a row with 2 is dropped. With isPendingAudit true, only
        ''' rows with IsAuditable set remain.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupTypesFilteredByNodeTypeBusinessInterfaceSourceType(ByVal uiCoverageNodeTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal isPendingAudit As Boolean) As InsCollection(Of UICoverageGroupType)
            Get
                Return UICoverageGroupTypes.Filter(Function(x As UICoverageGroupType) x.UICoverageNodeTypeId = uiCoverageNodeTypeId AndAlso (x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId) AndAlso (Not isPendingAudit OrElse (isPendingAudit AndAlso x.IsAuditable)))
            End Get
        End Property

        ''' <summary>
        ''' Narrows to the node's group types first, so a group id that belongs to a different node
        ''' is not found here.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupType(ByVal uiCoverageNodeTypeId As Integer, ByVal uiCoverageGroupTypeId As Integer) As UICoverageGroupType
            Get
                Return UICoverageGroupTypesFilteredByNodeType(uiCoverageNodeTypeId).ItemByKey(Function(x As UICoverageGroupType) x.UICoverageGroupTypeId = uiCoverageGroupTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Looks up the group inside the node's source- and audit-filtered set, so a group that is
        ''' excluded by source or, under pending audit, is not auditable is not found even when the
        ''' id exists.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupTypeFilteredByBusinessInterfaceSourceType(ByVal uiCoverageNodeTypeId As Integer, ByVal uiCoverageGroupTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal isPendingAudit As Boolean) As UICoverageGroupType
            Get
                Return UICoverageGroupTypesFilteredByNodeTypeBusinessInterfaceSourceType(uiCoverageNodeTypeId, businessInterfaceSourceTypeId,isPendingAudit).ItemByKey(Function(x As UICoverageGroupType) x.UICoverageGroupTypeId = uiCoverageGroupTypeId AndAlso (x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Returns the direct children of parentId within one node. It uses exact matches only,
        ''' with no source or audit filtering.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupTypesFilteredByParent(ByVal uiCoverageNodeTypeId As Integer, ByVal parentId As Integer) As InsCollection(Of UICoverageGroupType)
            Get
                Return UICoverageGroupTypes.Filter(Function(x As UICoverageGroupType) x.UICoverageNodeTypeId = uiCoverageNodeTypeId AndAlso x.UICoverageGroupType_Parent = parentId)
            End Get
        End Property

        ''' <summary>
        ''' Applies the parent test to the already source- and audit-filtered group types of the
        ''' node, so children that fail either filter are left out.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupTypesFilteredByParentBusinessInterfaceSourceType(ByVal uiCoverageNodeTypeId As Integer, ByVal parentId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal isPendingAudit As Boolean) As InsCollection(Of UICoverageGroupType)
            Get
                Return UICoverageGroupTypesFilteredByNodeTypeBusinessInterfaceSourceType(uiCoverageNodeTypeId, businessInterfaceSourceTypeId,isPendingAudit).Filter(Function(x As UICoverageGroupType) x.UICoverageNodeTypeId = uiCoverageNodeTypeId AndAlso x.UICoverageGroupType_Parent = parentId)
            End Get
        End Property
#End Region

#Region " UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink driver table "

        ''' <summary>
        ''' Returns the live link collection loaded from the
        ''' UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink table.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLinks() As InsCollection(Of UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink)
            Get
                Return m_UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink
            End Get
        End Property 'UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLinks

        ''' <summary>
        ''' Despite its name, this returns link rows, not UICoverageGroupType objects: every link
        ''' whose UICoverageScheduledCoverageParentTypeId equals the argument.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupTypesFilteredByScheduledCoverageParentType(ByVal uiCoverageScheduledCoverageParentTypeId As Integer) As InsCollection(Of UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink)
            Get
                Return UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLinks.Filter(Function(x As UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink) x.UICoverageScheduledCoverageParentTypeId = uiCoverageScheduledCoverageParentTypeId)
            End Get
        End Property

        Public ReadOnly Property UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink(ByVal uiCoverageNodeTypeId As Integer, ByVal uiCoverageGroupTypeId As Integer) As UICoverageGroupType
            Get
                Return UICoverageGroupTypesFilteredByNodeType(uiCoverageNodeTypeId).ItemByKey(Function(x As UICoverageGroupType) x.UICoverageGroupTypeId = uiCoverageGroupTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Returns the link rows for one scheduled coverage parent type whose
        ''' UICoverageGroupType_Parent equals parentId. Both tests are exact, so parentId 0 returns
        ''' only links that have 0 in that column.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLinkFilteredByParentGroup(ByVal uiCoverageScheduledCoverageParentTypeId As Integer, ByVal parentId As Integer) As InsCollection(Of UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink)
            Get
                Return UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLinks.Filter(Function(x As UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink) x.UICoverageScheduledCoverageParentTypeId = uiCoverageScheduledCoverageParentTypeId AndAlso x.UICoverageGroupType_Parent = parentId)
            End Get
        End Property

#End Region

#Region " UICoverageItemCategoryType driver table "

        Public ReadOnly Property UICoverageItemCategoryTypes() As InsCollection(Of UICoverageItemCategoryType)
            Get
                Return m_UICoverageItemCategoryTypes
            End Get
        End Property 'UICoverageItemCategoryTypes

        ''' <summary>
        ''' Single lookup on UICoverageItemCategoryTypeId through ItemByKey.
        ''' </summary>
        Public ReadOnly Property UICoverageItemCategoryType(ByVal uiCoverageItemCategoryTypeId As Integer) As UICoverageItemCategoryType
            Get
                Return UICoverageItemCategoryTypes.ItemByKey(Function(x As UICoverageItemCategoryType) x.UICoverageItemCategoryTypeId = uiCoverageItemCategoryTypeId)
            End Get
        End Property

#End Region

#Region " UICoverageItemDataType driver table "

        Public ReadOnly Property UICoverageItemDataTypes() As InsCollection(Of UICoverageItemDataType)
            Get
                Return m_UICoverageItemDataTypes
            End Get
        End Property 'UICoverageItemDataTypes

        ''' <summary>
        ''' Single lookup on UICoverageItemDataTypeId through ItemByKey.
        ''' </summary>
        Public ReadOnly Property UICoverageItemDataType(ByVal uiCoverageItemDataTypeId As Integer) As UICoverageItemDataType
            Get
                Return UICoverageItemDataTypes.ItemByKey(Function(x As UICoverageItemDataType) x.UICoverageItemDataTypeId = uiCoverageItemDataTypeId)
            End Get
        End Property

#End Region

#Region " UICoverageItemType driver table "

        ''' <summary>
        ''' A node id of zero or less means "all nodes". Example: 0 returns every item type, while 5
        ''' returns only those with UICoverageNodeTypeId 5. The properties at 373, 384, 396 and 402
        ''' inherit this rule.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypesFilteredByNode(ByVal uiCoverageNodeTypeId As Integer) As InsCollection(Of UICoverageItemType)
            Get
                If uiCoverageNodeTypeId > 0 Then
                    Return m_UICoverageItemTypes.Filter(Function(x As UICoverageItemType) x.UICoverageNodeTypeId = uiCoverageNodeTypeId)
                Else
                    ' Hands back the field itself, not a filtered copy, so callers see and can
                    ' change the shared collection.
                    Return m_UICoverageItemTypes
                End If
            End Get
        End Property

        ''' <summary>
        ''' The node filter applies only when the id is positive. Source type always matches exactly
        ''' or through a 0 wildcard. The audit step then runs over whichever set was chosen.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypesFilteredByNodeBusinessInterfaceSourceType(ByVal uiCoverageNodeTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal isPendingAudit As Boolean) As InsCollection(Of UICoverageItemType)
            Get
                Dim returnCollection As InsCollection(Of UICoverageItemType) = New InsCollection(Of UICoverageItemType)
                If uiCoverageNodeTypeId > 0 Then
                    ' Positive node id: the item must belong to that node and match the source
                    ' type or carry 0 there.
                    returnCollection = m_UICoverageItemTypes.Filter(Function(x As UICoverageItemType) x.UICoverageNodeTypeId = uiCoverageNodeTypeId AndAlso (x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId))
                Else
                    ' Node id zero or less: only the source-type test is applied, so items of
                    ' every node can be returned.
                    returnCollection = m_UICoverageItemTypes.Filter(Function(x As UICoverageItemType) (x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId))
                End If
                ' Under pending audit, an item survives only when some UICoverageGroupItemLink
                ' references its UICoverageItemTypeId and is auditable. The auditable flag comes
                ' from the link, not from the item. When isPendingAudit is false, the first
                ' operand is True and every item passes.
                Return returnCollection.Filter(Function(x As UICoverageItemType) (Not isPendingAudit) OrElse (isPendingAudit AndAlso Not UICoverageGroupItemLinks.ItemForValue(Function(y As UICoverageGroupItemLink) y.UICoverageItemTypeId = x.UICoverageItemTypeId AndAlso y.IsAuditable) Is Nothing))
            End Get
        End Property
        ''' <summary>
        ''' Finds one item inside the node's set. Because of the node rule, an id of zero or less
        ''' searches item types of every node.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypeFilteredByNode(ByVal uiCoverageNodeTypeId As Integer, ByVal uiCoverageItemTypeId As Integer) As UICoverageItemType
            Get
                Return UICoverageItemTypesFilteredByNode(uiCoverageNodeTypeId).ItemByKey(Function(x As UICoverageItemType) x.UICoverageItemTypeId = uiCoverageItemTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Searches the node-, source- and audit-filtered set. The source condition in the key
        ''' predicate repeats the filter that was already applied, so it changes nothing in the
        ''' result.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypeFilteredByNodeBusinessInterfaceSourceType(ByVal uiCoverageNodeTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal uiCoverageItemTypeId As Integer, ByVal isPendingAudit As Boolean) As UICoverageItemType
            Get
                Return UICoverageItemTypesFilteredByNodeBusinessInterfaceSourceType(uiCoverageNodeTypeId, businessInterfaceSourceTypeId,isPendingAudit).ItemByKey(Function(x As UICoverageItemType) x.UICoverageItemTypeId = uiCoverageItemTypeId AndAlso (x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId))
            End Get
        End Property
        ''' <summary>
        ''' Keeps the items of one group in the node, or in every node when the node id is zero or
        ''' less. The group id must match exactly, so 0 returns items that have no group.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypesFilteredByNodeGroup(ByVal uiCoverageNodeTypeId As Integer, ByVal uiCoverageGroupTypeId As Integer) As InsCollection(Of UICoverageItemType)
            Get
                Return UICoverageItemTypesFilteredByNode(uiCoverageNodeTypeId).Filter(Function(x As UICoverageItemType) x.UICoverageGroupTypeId = uiCoverageGroupTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Adds an exact group match to the node-, source- and audit-filtered set; an item must
        ''' pass all three to appear.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypesFilteredByNodeGroupBusinessInterfaceSourceType(ByVal uiCoverageNodeTypeId As Integer, ByVal uiCoverageGroupTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal isPendingAudit As Boolean) As InsCollection(Of UICoverageItemType)
            Get
                Return UICoverageItemTypesFilteredByNodeBusinessInterfaceSourceType(uiCoverageNodeTypeId, businessInterfaceSourceTypeId,isPendingAudit).Filter(Function(x As UICoverageItemType) x.UICoverageGroupTypeId = uiCoverageGroupTypeId AndAlso (x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Keeps the items whose UICoverageItemType_Parent equals parent, within the node or in
        ''' every node when the id is zero or less.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypesFilteredByNodeParent(ByVal uiCoverageNodeTypeId As Integer, ByVal parent As Integer) As InsCollection(Of UICoverageItemType)
            Get
                Return UICoverageItemTypesFilteredByNode(uiCoverageNodeTypeId).Filter(Function(x As UICoverageItemType) x.UICoverageItemType_Parent = parent)
            End Get
        End Property

        ''' <summary>
        ''' Items tied to one coverage code, limited to the node unless the node id is zero or less.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypesFilteredbyNodeCoverageCodeId(ByVal uiCoverageNodeTypeId As Integer, ByVal coverageCodeId As Integer) As InsCollection(Of UICoverageItemType)
            Get
                Return UICoverageItemTypesFilteredByNode(uiCoverageNodeTypeId).Filter(Function(x As UICoverageItemType) x.CoverageCodeId = coverageCodeId)
            End Get
        End Property
        ''' <summary>
        ''' The same coverage code match, but always across every node; it does the same as the
        ''' property above called with node id 0.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypeFilteredByCoverageCodeId(ByVal CoverageCodeId As Integer) As InsCollection(Of UICoverageItemType)
            Get
                Return m_UICoverageItemTypes.Filter(Function(x As UICoverageItemType) x.CoverageCodeId = CoverageCodeId)
            End Get
        End Property
#End Region

#Region " UICoverageMasterCoverageType driver table "

        Public ReadOnly Property UICoverageMasterCoverageTypes() As InsCollection(Of UICoverageMasterCoverageType)
            Get
                Return m_UICoverageMasterCoverageTypes
            End Get
        End Property 'UICoverageMasterCoverageTypes

        ''' <summary>
        ''' Single lookup on UICoverageMasterCoverageTypeId through ItemByKey.
        ''' </summary>
        Public ReadOnly Property UICoverageMasterCoverageType(ByVal uiCoverageMasterCoverageTypeId As Integer) As UICoverageMasterCoverageType
            Get
                Return UICoverageMasterCoverageTypes.ItemByKey(Function(x As UICoverageMasterCoverageType) x.UICoverageMasterCoverageTypeId = uiCoverageMasterCoverageTypeId)
            End Get
        End Property

#End Region

#Region " UICoverageGroupItemLink driver table "

        Public ReadOnly Property UICoverageGroupItemLinks() As InsCollection(Of UICoverageGroupItemLink)
            Get
                Return m_UICoverageGroupItemLinks
            End Get
        End Property 'UICoverageGroupItemLinks

        'Currently there is only one link per Item.  Side effect of Item/Group inheritance.
        Public ReadOnly Property UICoverageGroupItemLink(ByVal uiCoverageItemTypeId As Integer) As UICoverageGroupItemLink
            Get
                ' Relies on the one-link-per-item rule noted above. It looks up the link by item
                ' type id, not by group id.
                Return UICoverageGroupItemLinks.ItemByKey(Function(x As UICoverageGroupItemLink) x.UICoverageItemTypeId = uiCoverageItemTypeId)
            End Get
        End Property
#End Region

#Region " UICoverageScheduledCoverageItemType driver table "

        ''' <summary>
        ''' Returns the live field; the scheduled filters below start from it or from the
        ''' source-filtered subset.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemTypes() As InsCollection(Of UICoverageScheduledCoverageItemType)
            Get
                Return m_UICoverageScheduledCoverageItemTypes
            End Get
        End Property 'UICoverageScheduledCoverageItemTypes

        ''' <summary>
        ''' Keeps rows whose source type matches or is 0. It has no node or parent restriction and
        ''' is the starting set for the query at 491.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemTypesFilteredByBusinessInterfaceSourceType(ByVal businessInterfaceSourceTypeId As Integer) As InsCollection(Of UICoverageScheduledCoverageItemType)
            Get
                Return m_UICoverageScheduledCoverageItemTypes.Filter(Function(x As UICoverageScheduledCoverageItemType) x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId)
            End Get
        End Property  'UICoverageScheduledCoverageItemTypesFilteredByBusinessInterfaceSourceType

        ''' <summary>
        ''' Single lookup on UICoverageScheduledCoverageItemTypeId through ItemByKey.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemType(ByVal uiCoverageScheduledCoverageItemTypeId As Integer) As UICoverageScheduledCoverageItemType
            Get
                Return UICoverageScheduledCoverageItemTypes.ItemByKey(Function(x As UICoverageScheduledCoverageItemType) x.UICoverageScheduledCoverageItemTypeId = uiCoverageScheduledCoverageItemTypeId)
            End Get
        End Property

        ''' <summary>
        ''' Exact match on UICoverageScheduledCoverageParentTypeId only.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemTypesFilteredByCoverageParent(ByVal parent As Integer) As InsCollection(Of UICoverageScheduledCoverageItemType)
            Get
                Return UICoverageScheduledCoverageItemTypes.Filter(Function(x As UICoverageScheduledCoverageItemType) x.UICoverageScheduledCoverageParentTypeId = parent)
            End Get
        End Property

        ''' <summary>
        ''' The same parent match, plus the source test with its 0 wildcard.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemTypesFilteredByCoverageParentBusinessInterfaceSourceType(ByVal parent As Integer, ByVal businessInterfaceSourceTypeId As Integer) As InsCollection(Of UICoverageScheduledCoverageItemType)
            Get
                Return UICoverageScheduledCoverageItemTypes.Filter(Function(x As UICoverageScheduledCoverageItemType) x.UICoverageScheduledCoverageParentTypeId = parent AndAlso (x.BusinessInterfaceSourceTypeId = 0 OrElse x.BusinessInterfaceSourceTypeId = businessInterfaceSourceTypeId))
            End Get
        End Property

        ''' <summary>
        ''' Unlike item types, scheduled items have no group column of their own; they reach a group
        ''' through UICoverageGroupScheduledCoverageItemLinks.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemTypesFilteredByGroup(ByVal uiCoverageGroupTypeId As Integer, ByVal isPendingAudit As Boolean) As InsCollection(Of UICoverageScheduledCoverageItemType)
            Get
                ' An inner join on the scheduled item id: a scheduled item with no link row never
                ' appears. An item with two links to the same group appears twice. Under pending
                ' audit, the link must be auditable.
                Dim scItems = From scItem In UICoverageScheduledCoverageItemTypes Join groupToSCLinkItem In UICoverageGroupScheduledCoverageItemLinks On scItem.UICoverageScheduledCoverageItemTypeId Equals groupToSCLinkItem.UICoverageScheduledCoverageItemTypeId
                        Where groupToSCLinkItem.UICoverageGroupTypeId = uiCoverageGroupTypeId AndAlso (Not isPendingAudit OrElse (isPendingAudit AndAlso groupToSCLinkItem.IsAuditable))
                        Select scItem
                Dim returnCollection As New InsCollection(Of UICoverageScheduledCoverageItemType)
                ' ToList runs the deferred query once, at this point, and its results are added to
                ' a newly created collection, so the returned object is separate from the source
                ' fields.
                returnCollection.Add(scItems.ToList(), False)
                Return returnCollection
            End Get
        End Property

        ''' <summary>
        ''' Works like the group query above, but starts from the source-filtered scheduled items,
        ''' so rows whose source type is neither the requested one nor 0 are dropped before the
        ''' join.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemTypesFilteredByGroupBusinessInterfaceSourceType(ByVal uiCoverageGroupTypeId As Integer, ByVal businessInterfaceSourceTypeId As Integer, ByVal isPendingAudit As Boolean) As InsCollection(Of UICoverageScheduledCoverageItemType)
            Get
                Dim scItems = From scItem In UICoverageScheduledCoverageItemTypesFilteredByBusinessInterfaceSourceType(businessInterfaceSourceTypeId) Join groupToSCLinkItem In UICoverageGroupScheduledCoverageItemLinks On scItem.UICoverageScheduledCoverageItemTypeId Equals groupToSCLinkItem.UICoverageScheduledCoverageItemTypeId
                        Where groupToSCLinkItem.UICoverageGroupTypeId = uiCoverageGroupTypeId AndAlso (Not isPendingAudit OrElse (isPendingAudit AndAlso groupToSCLinkItem.IsAuditable))
                        Select scItem
                Dim returnCollection As New InsCollection(Of UICoverageScheduledCoverageItemType)
                returnCollection.Add(scItems.ToList(), False)
                Return returnCollection
            End Get
        End Property

        ''' <summary>
        ''' All scheduled item types tied to one coverage code, with no source, group or audit
        ''' filtering.
        ''' </summary>
        Public ReadOnly Property UICoverageScheduledCoverageItemTypeFilteredByCoverageCodeId(ByVal CoverageCodeId As Integer) As InsCollection(Of UICoverageScheduledCoverageItemType)
            Get
                Return UICoverageScheduledCoverageItemTypes.Filter(Function(x As UICoverageScheduledCoverageItemType) x.CoverageCodeId = CoverageCodeId)
            End Get
        End Property

#End Region

#Region " UICoverageItemTypeCoverageCodeLink driver table "

        Public ReadOnly Property UICoverageItemTypeCoverageCodes() As InsCollection(Of UICoverageItemTypeCoverageCode)
            Get
                Return m_UICoverageItemTypeCoverageCodes
            End Get
        End Property 'UICoverageItemTypeCoverageCodes

        ''' <summary>
        ''' Every coverage code link of one item type, whatever its ExcludeFromTotal setting.
        ''' </summary>
        Public ReadOnly Property UICoverageItemTypeCoverageCodesFilteredByItemType(ByVal uiCoverageItemTypeId As Integer) As InsCollection(Of UICoverageItemTypeCoverageCode)
            Get
                Return UICoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageItemTypeCoverageCode) x.UICoverageItemTypeId = uiCoverageItemTypeId)
            End Get
        End Property

        'Currently, there should be only one active link per ItemType.
        Public ReadOnly Property UICoverageItemTypeCoverageCodesFilteredByItemTypeIncludeTotalsOnly(ByVal uiCoverageItemTypeId As Integer) As InsCollection(Of UICoverageItemTypeCoverageCode)
            Get
                ' IncludeTotalsOnly keeps only links whose ExcludeFromTotal is false; the result
                ' is still a collection even though a single row is expected.
                Return UICoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageItemTypeCoverageCode) x.UICoverageItemTypeId = uiCoverageItemTypeId AndAlso Not x.ExcludeFromTotal)
            End Get
        End Property

        Public ReadOnly Property UICoverageItemTypeCoverageCodesFilteredByCoverageCode(ByVal coverageCodeId As Integer) As InsCollection(Of UICoverageItemTypeCoverageCode)
            Get
                ' Reverse lookup from coverage code to the item type links that use it, whatever
                ' their ExcludeFromTotal setting.
                Return UICoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageItemTypeCoverageCode) x.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        'Currently, there should be only one active link per ItemType.
        Public ReadOnly Property UICoverageItemTypeCoverageCodesFilteredByCoverageCodeIncludeTotalsOnly(ByVal coverageCodeId As Integer) As InsCollection(Of UICoverageItemTypeCoverageCode)
            Get
                ' Same reverse lookup, but keeping only links whose ExcludeFromTotal is false.
                Return UICoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageItemTypeCoverageCode) x.CoverageCodeId = coverageCodeId AndAlso Not x.ExcludeFromTotal)
            End Get
        End Property

#End Region

#Region " UICoverageScheduledCoverageItemTypeCoverageCodeLink driver table "

        Public ReadOnly Property UICoverageScheduledCoverageItemTypeCoverageCodes() As InsCollection(Of UICoverageScheduledCoverageItemTypeCoverageCode)
            Get
                Return m_UICoverageScheduledCoverageItemTypeCoverageCodes
            End Get
        End Property 'UICoverageScheduledCoverageItemTypeCoverageCodes

        Public ReadOnly Property UICoverageScheduledCoverageItemTypeCoverageCodesFilteredByItemType(ByVal uiCoverageScheduledCoverageItemTypeId As Integer) As InsCollection(Of UICoverageScheduledCoverageItemTypeCoverageCode)
            Get
                ' Every coverage code link of one scheduled item type, whatever its
                ' ExcludeFromTotal setting.
                Return UICoverageScheduledCoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageScheduledCoverageItemTypeCoverageCode) x.UICoverageScheduledCoverageItemTypeId = uiCoverageScheduledCoverageItemTypeId)
            End Get
        End Property

        'Currently, there should be only one active link per ItemType.
        Public ReadOnly Property UICoverageScheduledCoverageItemTypeCoverageCodesFilteredByItemTypeIncludeTotalsOnly(ByVal uiCoverageScheduledCoverageItemTypeId As Integer) As InsCollection(Of UICoverageScheduledCoverageItemTypeCoverageCode)
            Get
                ' Drops links with ExcludeFromTotal set, which leaves the links that count toward
                ' totals.
                Return UICoverageScheduledCoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageScheduledCoverageItemTypeCoverageCode) x.UICoverageScheduledCoverageItemTypeId = uiCoverageScheduledCoverageItemTypeId AndAlso Not x.ExcludeFromTotal)
            End Get
        End Property

        Public ReadOnly Property UICoverageScheduledCoverageItemTypeCoverageCodesFilteredByCoverageCode(ByVal coverageCodeId As Integer) As InsCollection(Of UICoverageScheduledCoverageItemTypeCoverageCode)
            Get
                ' Reverse lookup from coverage code to the scheduled item type links that use it.
                Return UICoverageScheduledCoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageScheduledCoverageItemTypeCoverageCode) x.CoverageCodeId = coverageCodeId)
            End Get
        End Property

        'Currently, there should be only one active link per ItemType.
        Public ReadOnly Property UICoverageScheduledCoverageItemTypeCoverageCodesFilteredByCoverageCodeIncludeTotalsOnly(ByVal coverageCodeId As Integer) As InsCollection(Of UICoverageScheduledCoverageItemTypeCoverageCode)
            Get
                ' Same reverse lookup, keeping only links whose ExcludeFromTotal is false.
                Return UICoverageScheduledCoverageItemTypeCoverageCodes.Filter(Function(x As UICoverageScheduledCoverageItemTypeCoverageCode) x.CoverageCodeId = coverageCodeId AndAlso Not x.ExcludeFromTotal)
            End Get
        End Property

#End Region

#Region " UICoverageScheduledCoverageParentType driver table "

        Public ReadOnly Property UICoverageScheduledCoverageParentTypes() As InsCollection(Of UICoverageScheduledCoverageParentType)
            Get
                Return m_UICoverageScheduledCoverageParentTypes
            End Get
        End Property 'UICoverageScheduledCoverageParentTypes

        Public ReadOnly Property UICoverageScheduledCoverageParentType(ByVal uiCoverageScheduledCoverageParentTypeId As Integer) As UICoverageScheduledCoverageParentType
            Get
                ' Single lookup on UICoverageScheduledCoverageParentTypeId through ItemByKey.
                Return UICoverageScheduledCoverageParentTypes.ItemByKey(Function(x As UICoverageScheduledCoverageParentType) x.UICoverageScheduledCoverageParentTypeId = uiCoverageScheduledCoverageParentTypeId)
            End Get
        End Property

        Public ReadOnly Property UICoverageScheduledCoverageParentTypesFilteredByPrimaryCoverageCodeId(ByVal coverageCodeId As Integer) As InsCollection(Of UICoverageScheduledCoverageParentType)
            Get
                ' Matches on PrimaryCoverageCodeId exactly, so several parent types can share one
                ' primary code.
                Return m_UICoverageScheduledCoverageParentTypes.Filter(Function(x As UICoverageScheduledCoverageParentType) x.PrimaryCoverageCodeId = coverageCodeId)
            End Get
        End Property

        Public ReadOnly Property UICoverageScheduledCoverageParentTypesFilteredByTotalCoverageItemTypeId(ByVal totalCoverageItemTypeId As Integer) As InsCollection(Of UICoverageScheduledCoverageParentType)
            Get
                ' Finds the parent types whose TotalCoverageItemTypeId equals the argument.
                Return m_UICoverageScheduledCoverageParentTypes.Filter(Function(x As UICoverageScheduledCoverageParentType) x.TotalCoverageItemTypeId = totalCoverageItemTypeId)
            End Get
        End Property

        Public ReadOnly Property UICoverageScheduledCoverageParentTypesFilteredByTotalScheduledCoverageItemTypeId(ByVal totalScheduledCoverageItemTypeId As Integer) As InsCollection(Of UICoverageScheduledCoverageParentType)
            Get
                ' Finds the parent types whose TotalScheduledCoverageItemTypeId equals the
                ' argument.
                Return m_UICoverageScheduledCoverageParentTypes.Filter(Function(x As UICoverageScheduledCoverageParentType) x.TotalScheduledCoverageItemTypeId = totalScheduledCoverageItemTypeId)
            End Get
        End Property

#End Region

#Region " UICoverageItemTypeScheduledCoverageParentTypeLink driver table "

        Public ReadOnly Property UICoverageItemTypeScheduledCoverageParentTypeLinks() As InsCollection(Of UICoverageItemTypeScheduledCoverageParentTypeLink)
            Get
                Return m_UICoverageItemTypeScheduledCoverageParentTypeLinks
            End Get
        End Property

        Public ReadOnly Property UICoverageItemTypeScheduledCoverageParentTypeLinkFilteredByItemType(ByVal uiCoverageItemTypeId As Integer) As UICoverageItemTypeScheduledCoverageParentTypeLink
            Get
                ' Returns one link row through ItemByKey on the item type id; this lookup side is
                ' singular.
                Return UICoverageItemTypeScheduledCoverageParentTypeLinks.ItemByKey(Function(x As UICoverageItemTypeScheduledCoverageParentTypeLink) x.UICoverageItemTypeId = uiCoverageItemTypeId)
            End Get
        End Property

        Public ReadOnly Property UICoverageItemTypeScheduledCoverageParentTypeLinkFilteredByScheduledCoverageParentType(ByVal uiCoverageScheduledCoverageParentTypeId As Integer) As UICoverageItemTypeScheduledCoverageParentTypeLink
            Get
                ' The same table searched from the other side, by scheduled coverage parent type
                ' id, and it also returns one link row through ItemByKey.
                Return UICoverageItemTypeScheduledCoverageParentTypeLinks.ItemByKey(Function(x As UICoverageItemTypeScheduledCoverageParentTypeLink) x.UICoverageScheduledCoverageParentTypeId = uiCoverageScheduledCoverageParentTypeId)
            End Get
        End Property

#End Region

#Region " UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink driver table "

        Public ReadOnly Property UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLinks() As InsCollection(Of UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink)
            Get
                Return m_UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLinks
            End Get
        End Property

        Public ReadOnly Property UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLinkFilteredByScheduledCoverageItemType(ByVal uiCoverageScheduledCoverageItemTypeId As Integer) As UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink
            Get
                ' Returns one link row through ItemByKey on the scheduled coverage item type id.
                Return UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLinks.ItemByKey(Function(x As UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink) x.UICoverageScheduledCoverageItemTypeId = uiCoverageScheduledCoverageItemTypeId)
            End Get
        End Property

#End Region

#Region " UICoverageItemDefault table "

        Public ReadOnly Property UICoverageItemDefaults() As InsCollection(Of UICoverageItemDefault)
            Get
                Return m_UICoverageItemDefaults
            End Get
        End Property


        Public ReadOnly Property UICoverageItemDefault(ByVal uiCoverageItemTypeId As Integer) As UICoverageItemDefault
            Get
                ' The parameter is an item type id, but the match is on the row's UICoverageItemId
                ' field.
                Return UICoverageItemDefaults.ItemByKey(Function(x As UICoverageItemDefault) x.UICoverageItemId = uiCoverageItemTypeId)
            End Get
        End Property


#End Region

#Region " UICoverageScheduledCoverageItemDefault table "

        Public ReadOnly Property UICoverageScheduledCoverageItemDefaults() As InsCollection(Of UICoverageScheduledCoverageItemDefault)
            Get
                Return m_UICoverageScheduledCoverageItemDefaults
            End Get
        End Property


        Public ReadOnly Property UICoverageScheduledCoverageItemDefault(ByVal uiCoverageScheduledCoverageItemTypeId As Integer) As UICoverageScheduledCoverageItemDefault
            Get
                ' The scheduled item type id is matched against the row's UICoverageItemId field,
                ' the same field name that the non-scheduled defaults use.
                Return UICoverageScheduledCoverageItemDefaults.ItemByKey(Function(x As UICoverageScheduledCoverageItemDefault) x.UICoverageItemId = uiCoverageScheduledCoverageItemTypeId)
            End Get
        End Property


#End Region
#Region " UICoverageGroupScheduledCoverageItemLinks "

        ''' <summary>
        ''' The join table used by both scheduled group queries; its IsAuditable flag drives their
        ''' pending-audit filtering.
        ''' </summary>
        Public ReadOnly Property UICoverageGroupScheduledCoverageItemLinks() As InsCollection(Of UICoverageGroupScheduledCoverageItemLink)
            Get
                Return m_UICoverageGroupScheduledCoverageItemLinks
            End Get
        End Property

        Public ReadOnly Property UICoverageGroupScheduledCoverageItemLink(ByVal uiCoverageScheduledCoverageItemTypeId As Integer) As UICoverageGroupScheduledCoverageItemLink
            Get
                ' Looks up the link by scheduled item type id alone, so it returns one row even
                ' though the group queries can match several links for the same item.
                Return UICoverageGroupScheduledCoverageItemLinks.ItemByKey(Function(x As UICoverageGroupScheduledCoverageItemLink) x.UICoverageScheduledCoverageItemTypeId = uiCoverageScheduledCoverageItemTypeId)
            End Get
        End Property

#End Region

#Region " Member Variables "

        ''' <summary>
        ''' The Name values fix the serialized member names, so renaming a field does not change the
        ''' wire format, but editing a Name does.
        ''' </summary>
        <DataMember(Name:="VersionId")> _
        Private m_VersionID As Integer
        ''' <summary>
        ''' Not a DataMember, so it is never serialized; it is set only through the SystemData
        ''' property.
        ''' </summary>
        Private m_SystemData As SystemData
        'Common Collection Definitions
        <DataMember(Name:="UICoverageNodeTypes")> _
        Private m_UICoverageNodeTypes As New InsCollection(Of UICoverageNodeType)
        <DataMember(Name:="UICoverageGroupTypes")> _
        Private m_UICoverageGroupTypes As New InsCollection(Of UICoverageGroupType)
        ''' <summary>
        ''' The serialized name is singular, like the field; it must stay this way for existing
        ''' serialized data to keep matching.
        ''' </summary>
        <DataMember(Name:="UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink")> _
        Private m_UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink As New InsCollection(Of UICoverageScheduledCoverageParentTypeUICoverageGroupTypeLink)
        <DataMember(Name:="UICoverageItemCategoryTypes")> _
        Private m_UICoverageItemCategoryTypes As New InsCollection(Of UICoverageItemCategoryType)
        <DataMember(Name:="UICoverageItemDataTypes")> _
        Private m_UICoverageItemDataTypes As New InsCollection(Of UICoverageItemDataType)
        <DataMember(Name:="UICoverageItemTypes")> _
        Private m_UICoverageItemTypes As New InsCollection(Of UICoverageItemType)
        <DataMember(Name:="UICoverageMasterCoverageTypes")> _
        Private m_UICoverageMasterCoverageTypes As New InsCollection(Of UICoverageMasterCoverageType)
        <DataMember(Name:="UICoverageGroupItemLinks")> _
        Private m_UICoverageGroupItemLinks As New InsCollection(Of UICoverageGroupItemLink)
        <DataMember(Name:="UICoverageScheduledCoverageItemTypes")> _
        Private m_UICoverageScheduledCoverageItemTypes As New InsCollection(Of UICoverageScheduledCoverageItemType)
        <DataMember(Name:="UICoverageItemTypeCoverageCodes")> _
        Private m_UICoverageItemTypeCoverageCodes As New InsCollection(Of UICoverageItemTypeCoverageCode)
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeCoverageCodes")> _
        Private m_UICoverageScheduledCoverageItemTypeCoverageCodes As New InsCollection(Of UICoverageScheduledCoverageItemTypeCoverageCode)
        <DataMember(Name:="UICoverageScheduledCoverageParentTypes")> _
        Private m_UICoverageScheduledCoverageParentTypes As New InsCollection(Of UICoverageScheduledCoverageParentType)
        <DataMember(Name:="UICoverageItemTypeScheduledCoverageParentTypeLinks")> _
        Private m_UICoverageItemTypeScheduledCoverageParentTypeLinks As New InsCollection(Of UICoverageItemTypeScheduledCoverageParentTypeLink)
        <DataMember(Name:="UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLinks")> _
        Private m_UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLinks As New InsCollection(Of UICoverageScheduledCoverageItemTypeScheduledCoverageParentTypeLink)
        <DataMember(Name:="UICoverageItemDefaults")> _
        Private m_UICoverageItemDefaults As New InsCollection(Of UICoverageItemDefault)
        <DataMember(Name:="UICoverageScheduledCoverageItemDefaults")> _
        Private m_UICoverageScheduledCoverageItemDefaults As New InsCollection(Of UICoverageScheduledCoverageItemDefault)
        <DataMember(Name:="UICoverageGroupScheduledCoverageItemLinks")> _
        Private m_UICoverageGroupScheduledCoverageItemLinks As New InsCollection(Of UICoverageGroupScheduledCoverageItemLink)

#End Region 'Members

    End Class 'UICoverageData 

End Namespace 'Diamond.Common.StaticDataManager
