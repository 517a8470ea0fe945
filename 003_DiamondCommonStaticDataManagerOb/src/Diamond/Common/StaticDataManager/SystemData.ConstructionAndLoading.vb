' Holds reference-data collections and exposes each in two ways: a collection property that
' creates an empty InsCollection the first time its backing field is found to be Nothing, and an
' id-indexed property that finds one entry through ItemByKey with a predicate on that entry's id.
' The loading constructor passes the user type id to the base class, calls LoadData only when
' CanLoad accepts the dataset, and then records the cache edition. LoadData runs four range
' loaders (A_C, D_L, M_Q, R_Z) in that order and then builds the policy detail, billing and
' accounting support objects from the same dataset. The language overload runs only the four range
' loaders. GetSystemDataTable looks a collection up by name through TableAliases, and two constant
' strings serve as the cache keys.
Imports Diamond.Common.StaticDataManager.Objects
Imports System.Data
Imports System.Runtime.Serialization
Imports Diamond.Common.StaticDataManager.Objects.SystemData
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager
Partial Public Class SystemData
    Inherits DataObjectBase

#Region "Private Class Data"
    ''' <summary>
    ''' Each field is created empty when the object is constructed. It is serialized under the
    ''' DataMember name given, so renaming a field does not change its serialized name, but changing
    ''' the Name string does.
    ''' </summary>
    <DataMember(Name:="AircraftMakes")> Private m_AircraftMakes As InsCollection(Of AircraftMake) = New InsCollection(Of AircraftMake)
    <DataMember(Name:="AircraftTypes")> Private m_AircraftTypes As InsCollection(Of AircraftType) = New InsCollection(Of AircraftType)
    <DataMember(Name:="BillingPayPlans")> Private m_BillingPayPlans As InsCollection(Of Billing.BillingPayPlan) = New InsCollection(Of Billing.BillingPayPlan)
    <DataMember(Name:="BillingPayPlanInstallments")> Private m_BillingPayPlanInstallments As InsCollection(Of Billing.BillingPayPlanInstallment) = New InsCollection(Of Billing.BillingPayPlanInstallment)
    <DataMember(Name:="CoverageExposures")> Private m_CoverageExposures As InsCollection(Of CoverageExposure) = New InsCollection(Of CoverageExposure)
    <DataMember(Name:="PackagePartTypes")> Private m_PackagePartTypes As InsCollection(Of PackagePartType) = New InsCollection(Of PackagePartType)

#End Region

    ''' <summary>
    ''' The backing field can still be Nothing at this point. This getter replaces it with an empty
    ''' collection and stores it, so callers never receive Nothing, and later calls return that same
    ''' stored collection.
    ''' </summary>
    Public ReadOnly Property VisualTreeFilterTypes As Diamond.Common.Objects.InsCollection(Of VisualTreeFilterType)
        Get

            If m_VisualTreeFilterTypes Is Nothing Then
                m_VisualTreeFilterTypes = New Diamond.Common.Objects.InsCollection(Of VisualTreeFilterType)
            End If

            Return m_VisualTreeFilterTypes
        End Get
    End Property

    ''' <summary>
    ''' Looks up Visual Tree Filter Type by Visual Tree Filter Type Id
    ''' </summary>
    ''' <param name="visualTreeFilterTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property VisualTreeFilterType(ByVal visualTreeFilterTypeId As Integer) As VisualTreeFilterType
        Get
            ' Matches on VisualTreeFilterTypeId. For example, VisualTreeFilterType(3) hands
            ' ItemByKey a predicate that is true only for the entry whose id is 3, so the result
            ' is whatever ItemByKey returns for that predicate.
            Return VisualTreeFilterTypes.ItemByKey(Function(item As VisualTreeFilterType) item.VisualTreeFilterTypeId = visualTreeFilterTypeId)
        End Get
    End Property

    ''' <summary>
    ''' The backing field has a singular name but holds the whole WaterType collection. It uses the
    ''' same create-on-first-read rule as the other collection properties.
    ''' </summary>
    Public ReadOnly Property WaterTypes As Diamond.Common.Objects.InsCollection(Of WaterType)
        Get

            If m_WaterType Is Nothing Then
                m_WaterType = New Diamond.Common.Objects.InsCollection(Of WaterType)
            End If

            Return m_WaterType
        End Get
    End Property

    ''' <summary>
    ''' Looks up WaterType by WaterTypeId
    ''' </summary>
    ''' <param name="WaterTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WaterType(ByVal WaterTypeId As Integer) As WaterType
        Get
            ' The lambda captures the WaterTypeId parameter. The parameter and the item property
            ' share a name, but item.WaterTypeId always means the entry's own property, so the
            ' comparison is between the entry and the argument.
            Return WaterTypes.ItemByKey(Function(item As WaterType) item.WaterTypeId = WaterTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Creates the empty collection lazily, so calling WingType(id) before any load searches an
    ''' empty collection instead of failing on Nothing.
    ''' </summary>
    Public ReadOnly Property WingTypes As Diamond.Common.Objects.InsCollection(Of WingType)
        Get

            If m_WingType Is Nothing Then
                m_WingType = New Diamond.Common.Objects.InsCollection(Of WingType)
            End If

            Return m_WingType
        End Get
    End Property

    ''' <summary>
    ''' Looks up WingType by Wing Type Id
    ''' </summary>
    ''' <param name="wingTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WingType(ByVal wingTypeId As Integer) As WingType
        Get
            ' Compares each entry's WingTypeId with the argument. Selecting the entry is left
            ' entirely to ItemByKey.
            Return WingTypes.ItemByKey(Function(item As WingType) item.WingTypeId = wingTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Follows the same lazy pattern, with the field named m_W9ClassificationType.
    ''' </summary>
    Public ReadOnly Property W9ClassificationTypes As Diamond.Common.Objects.InsCollection(Of W9ClassificationType)
        Get

            If m_W9ClassificationType Is Nothing Then
                m_W9ClassificationType = New Diamond.Common.Objects.InsCollection(Of W9ClassificationType)
            End If

            Return m_W9ClassificationType
        End Get
    End Property

    ''' <summary>
    ''' Looks up W9ClassificationType by W9ClassificationTypeId
    ''' </summary>
    ''' <param name="w9ClassificationTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property W9ClassificationType(ByVal w9ClassificationTypeId As Integer) As W9ClassificationType
        Get
            ' Matches on W9ClassificationTypeId through the shared ItemByKey lookup.
            Return W9ClassificationTypes.ItemByKey(Function(item As W9ClassificationType) item.W9ClassificationTypeId = w9ClassificationTypeId)
        End Get
    End Property


    ''' <summary>
    ''' The collection property ends in Types, but the indexed lookup below is named
    ''' WorkersCompNatureOfInjury, without Type.
    ''' </summary>
    Public ReadOnly Property WorkersCompNatureOfInjuryTypes As Diamond.Common.Objects.InsCollection(Of WorkersCompNatureOfInjuryType)
        Get

            If m_WorkersCompNatureOfInjuryType Is Nothing Then
                m_WorkersCompNatureOfInjuryType = New Diamond.Common.Objects.InsCollection(Of WorkersCompNatureOfInjuryType)
            End If

            Return m_WorkersCompNatureOfInjuryType
        End Get
    End Property

    ''' <summary>
    ''' Looks up WorkersCompNatureOfInjuryType by WorkersCompNatureOfInjuryTypeId
    ''' </summary>
    ''' <param name="workersCompNatureOfInjuryTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkersCompNatureOfInjury(ByVal workersCompNatureOfInjuryTypeId As Integer) As WorkersCompNatureOfInjuryType
        Get
            ' Compares WorkersCompNatureOfInjuryTypeId and returns a
            ' WorkersCompNatureOfInjuryType, although the property name leaves out Type.
            Return WorkersCompNatureOfInjuryTypes.ItemByKey(Function(item As WorkersCompNatureOfInjuryType) item.WorkersCompNatureOfInjuryTypeId = workersCompNatureOfInjuryTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Stores the collection in m_WorkersCompNatureOfInjuryCategories after first creating it when
    ''' that field is Nothing.
    ''' </summary>
    Public ReadOnly Property WorkersCompNatureOfInjuryCategories As Diamond.Common.Objects.InsCollection(Of WorkersCompNatureOfInjuryCategory)
        Get

            If m_WorkersCompNatureOfInjuryCategories Is Nothing Then
                m_WorkersCompNatureOfInjuryCategories = New Diamond.Common.Objects.InsCollection(Of WorkersCompNatureOfInjuryCategory)
            End If

            Return m_WorkersCompNatureOfInjuryCategories
        End Get
    End Property

    ''' <summary>
    ''' Looks up Workers Comp Nature Of Injury Category by workersCompNatureOfInjuryCategoryId
    ''' </summary>
    ''' <param name="workersCompNatureOfInjuryCategoryId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkersCompNatureOfInjuryCategory(ByVal workersCompNatureOfInjuryCategoryId As Integer) As WorkersCompNatureOfInjuryCategory
        Get
            ' Matches on WorkersCompNatureOfInjuryCategoryId.
            Return WorkersCompNatureOfInjuryCategories.ItemByKey(Function(item As WorkersCompNatureOfInjuryCategory) item.WorkersCompNatureOfInjuryCategoryId = workersCompNatureOfInjuryCategoryId)
        End Get
    End Property

    ''' <summary>
    ''' Creates the collection on first read, like the others, so the lookup below always has a
    ''' collection to search.
    ''' </summary>
    Public ReadOnly Property WorkflowColumns As Diamond.Common.Objects.InsCollection(Of WorkflowColumn)
        Get

            If m_WorkflowColumns Is Nothing Then
                m_WorkflowColumns = New Diamond.Common.Objects.InsCollection(Of WorkflowColumn)
            End If

            Return m_WorkflowColumns
        End Get
    End Property

    ''' <summary>
    '''  Looks up the workflow column by workflow column id
    ''' </summary>
    ''' <param name="workflowColumnId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkflowColumn(ByVal workflowColumnId As Integer) As WorkflowColumn
        Get
            ' Compares WorkflowColumnId with the argument.
            Return WorkflowColumns.ItemByKey(Function(item As WorkflowColumn) item.WorkflowColumnId = workflowColumnId)
        End Get
    End Property

    ''' <summary>
    ''' WorkflowGroups is the collection property that both the obsolete parameterless WorkflowGroup
    ''' and the indexed WorkflowGroup(id) go through.
    ''' </summary>
    Public ReadOnly Property WorkflowGroups As Diamond.Common.Objects.InsCollection(Of WorkflowGroup)
        Get

            If m_WorkflowGroup Is Nothing Then
                m_WorkflowGroup = New Diamond.Common.Objects.InsCollection(Of WorkflowGroup)
            End If

            Return m_WorkflowGroup
        End Get
    End Property

    ''' <summary>
    ''' VB lets this parameterless property share its name with the indexed WorkflowGroup(id)
    ''' because their parameter lists differ. It returns the same collection object as
    ''' WorkflowGroups.
    ''' </summary>
    <Obsolete("The WorkflowGroup method returning a collection is no longer used.  Use the standardized WorkflowGroups property instead.")>
    Public ReadOnly Property WorkflowGroup As Diamond.Common.Objects.InsCollection(Of WorkflowGroup)
        Get
            Return WorkflowGroups
        End Get
    End Property

    ''' <summary>
    '''  Looks up the workflow group by workflow group id
    ''' </summary>
    ''' <param name="workflowGroupId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkflowGroup(ByVal workflowGroupId As Integer) As WorkflowGroup
        Get
            ' Searches through WorkflowGroups, so the collection is created first if its field is
            ' Nothing.
            Return WorkflowGroups.ItemByKey(Function(item As WorkflowGroup) item.WorkflowGroupId = workflowGroupId)
        End Get
    End Property


    ''' <summary>
    ''' Follows the same create-on-first-read pattern for work plan columns.
    ''' </summary>
    Public ReadOnly Property WorkflowMilestoneWorkPlanColumns As Diamond.Common.Objects.InsCollection(Of WorkflowMilestoneWorkPlanColumn)
        Get

            If m_WorkflowMilestoneWorkPlanColumns Is Nothing Then
                m_WorkflowMilestoneWorkPlanColumns = New Diamond.Common.Objects.InsCollection(Of WorkflowMilestoneWorkPlanColumn)
            End If

            Return m_WorkflowMilestoneWorkPlanColumns
        End Get
    End Property

    ''' <summary>
    ''' Looks up workflow milestone work plan column by the workflow milestone work plan column id
    ''' </summary>
    ''' <param name="workflowMilestoneWorkPlanColumnId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkflowMilestoneWorkPlanColumn(ByVal workflowMilestoneWorkPlanColumnId As Integer) As WorkflowMilestoneWorkPlanColumn
        Get
            ' Matches on WorkflowMilestoneWorkPlanColumnId.
            Return WorkflowMilestoneWorkPlanColumns.ItemByKey(Function(item As WorkflowMilestoneWorkPlanColumn) item.WorkflowMilestoneWorkPlanColumnId = workflowMilestoneWorkPlanColumnId)
        End Get
    End Property

    ''' <summary>
    ''' WorkflowQueueTypes owns the lazy creation. The obsolete WorkflowQueueType property and the
    ''' indexed WorkflowQueueType(id) both read through it.
    ''' </summary>
    Public ReadOnly Property WorkflowQueueTypes As Diamond.Common.Objects.InsCollection(Of WorkflowQueueType)
        Get

            If m_WorkflowQueueType Is Nothing Then
                m_WorkflowQueueType = New Diamond.Common.Objects.InsCollection(Of WorkflowQueueType)
            End If

            Return m_WorkflowQueueType
        End Get
    End Property

    ''' <summary>
    ''' Kept next to the indexed WorkflowQueueType(id) overload and returns the same collection
    ''' instance as WorkflowQueueTypes.
    ''' </summary>
    <Obsolete("The WorkflowQueueType has been replaced by the standardized WorkflowQueueTypes.  Use WorkflowQueueTypes instead.")>
    Public ReadOnly Property WorkflowQueueType As Diamond.Common.Objects.InsCollection(Of WorkflowQueueType)
        Get
            Return WorkflowQueueTypes
        End Get
    End Property

    ''' <summary>
    '''  Looks up workflow queue type by workflow queue type id
    ''' </summary>
    ''' <param name="workflowQueueTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkflowQueueType(ByVal workflowQueueTypeId As Integer) As WorkflowQueueType
        Get
            ' Compares WorkflowQueueTypeId through ItemByKey.
            Return WorkflowQueueTypes.ItemByKey(Function(item As WorkflowQueueType) item.WorkflowQueueTypeId = workflowQueueTypeId)
        End Get
    End Property

    ''' <summary>
    ''' The lowercase s in the name does not matter to callers, because VB is case-insensitive and
    ''' WorkflowSubTypes resolves to this same property.
    ''' </summary>
    Public ReadOnly Property WorkflowsubTypes As Diamond.Common.Objects.InsCollection(Of WorkflowSubType)
        Get

            If m_WorkflowSubType Is Nothing Then
                m_WorkflowSubType = New Diamond.Common.Objects.InsCollection(Of WorkflowSubType)
            End If

            Return m_WorkflowSubType
        End Get
    End Property

    ''' <summary>
    '''  Looks up the workflowsubType by Workflow Sub Type Id
    ''' </summary>
    ''' <param name="workflowSubTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkflowSubType(ByVal workflowSubTypeId As Integer) As Objects.SystemData.WorkflowSubType
        Get
            ' Declares its return type with the qualified Objects.SystemData.WorkflowSubType and
            ' matches on WorkflowSubTypeId.
            Return WorkflowsubTypes.ItemByKey(Function(item As WorkflowSubType) item.WorkflowSubTypeId = workflowSubTypeId)
        End Get
    End Property
    ''' <summary>
    ''' Follows the same lazy pattern, backed by m_WorkflowType.
    ''' </summary>
    Public ReadOnly Property WorkflowTypes As Diamond.Common.Objects.InsCollection(Of WorkflowType)
        Get

            If m_WorkflowType Is Nothing Then
                m_WorkflowType = New Diamond.Common.Objects.InsCollection(Of WorkflowType)
            End If

            Return m_WorkflowType
        End Get
    End Property

    ''' <summary>
    '''  Looks up the workflowType by Workflow TypeId
    ''' </summary>
    ''' <param name="workflowTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property WorkflowType(ByVal workflowTypeId As Integer) As Objects.SystemData.WorkflowType
        Get
            ' Matches on WorkflowTypeId and uses the qualified return type, like WorkflowSubType.
            Return WorkflowTypes.ItemByKey(Function(item As WorkflowType) item.WorkflowTypeId = workflowTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Creates the cancel category collection on first read when its field is Nothing.
    ''' </summary>
    Public ReadOnly Property XactwareCancelCategoryTypes As Diamond.Common.Objects.InsCollection(Of XactwareCancelCategoryType)
        Get

            If m_XactwareCancelCategoryType Is Nothing Then
                m_XactwareCancelCategoryType = New Diamond.Common.Objects.InsCollection(Of XactwareCancelCategoryType)
            End If

            Return m_XactwareCancelCategoryType
        End Get
    End Property

    ''' <summary>
    ''' Returns the Xactware Cancel Category Type from a given cancelCategoryId
    ''' </summary>
    ''' <param name="xactwareCancelCategoryTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property XactwareCancelCategoryType(ByVal xactwareCancelCategoryTypeId As Integer) As Objects.SystemData.XactwareCancelCategoryType
        Get
            ' Compares XactwareCancelCategoryTypeId with the argument.
            Return XactwareCancelCategoryTypes.ItemByKey(Function(item As XactwareCancelCategoryType) item.XactwareCancelCategoryTypeId = xactwareCancelCategoryTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Follows the same lazy pattern for desk adjuster types.
    ''' </summary>
    Public ReadOnly Property XactwareDeskAdjusterTypes As Diamond.Common.Objects.InsCollection(Of XactwareDeskAdjusterType)
        Get

            If m_XactwareDeskAdjusterType Is Nothing Then
                m_XactwareDeskAdjusterType = New Diamond.Common.Objects.InsCollection(Of XactwareDeskAdjusterType)
            End If

            Return m_XactwareDeskAdjusterType
        End Get
    End Property


    ''' <summary>
    ''' Returns the Xactware Desk Adjuster Type given an xactwareDeskAdjusterTypeId
    ''' </summary>
    ''' <param name="xactwareDeskAdjusterTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property XactwareDeskAdjusterType(ByVal xactwareDeskAdjusterTypeId As Integer) As XactwareDeskAdjusterType
        Get
            ' Matches on XactwareDeskAdjusterTypeId.
            Return XactwareDeskAdjusterTypes.ItemByKey(Function(item As XactwareDeskAdjusterType) item.XactwareDeskAdjusterTypeId = xactwareDeskAdjusterTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Follows the same lazy pattern for RCV/ACV types.
    ''' </summary>
    Public ReadOnly Property XactwareRcvAcvTypes As Diamond.Common.Objects.InsCollection(Of XactwareRcvAcvType)
        Get

            If m_XactwareRcvAcvType Is Nothing Then
                m_XactwareRcvAcvType = New Diamond.Common.Objects.InsCollection(Of XactwareRcvAcvType)
            End If

            Return m_XactwareRcvAcvType
        End Get
    End Property

    ''' <summary>
    ''' Returns the Xactware RCV ACV Type given a xactwareRcvAcvTypeId
    ''' </summary>
    ''' <param name="xactwareRcvAcvTypeId"></param>
    ''' <returns></returns>
    Public ReadOnly Property XactwareRcvAcvType(ByVal xactwareRcvAcvTypeId As Integer) As XactwareRcvAcvType
        Get
            ' Matches on XactwareRcvAcvTypeId.
            Return XactwareRcvAcvTypes.ItemByKey(Function(item As XactwareRcvAcvType) item.XactwareRcvAcvTypeId = xactwareRcvAcvTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Creates the YesNo collection on first read, using the plural field name m_YesNos.
    ''' </summary>
    Public ReadOnly Property YesNos As Diamond.Common.Objects.InsCollection(Of YesNo)
        Get

            If m_YesNos Is Nothing Then
                m_YesNos = New Diamond.Common.Objects.InsCollection(Of YesNo)
            End If

            Return m_YesNos
        End Get
    End Property

    ''' <summary>
    ''' Given a YesNo id, returns the YesNo object
    ''' </summary>
    ''' <param name="yesNoId"></param>
    ''' <returns></returns>
    Public ReadOnly Property YesNo(ByVal yesNoId As Integer) As YesNo
        Get
            ' Compares YesNoId with the argument.
            Return YesNos.ItemByKey(Function(item As YesNo) item.YesNoId = yesNoId)
        End Get
    End Property

    ''' <summary>
    ''' Follows the same lazy pattern, backed by m_UnderwritingTypes.
    ''' </summary>
    Public ReadOnly Property UnderwritingTypes As Diamond.Common.Objects.InsCollection(Of UnderwritingType)
        Get

            If m_UnderwritingTypes Is Nothing Then
                m_UnderwritingTypes = New Diamond.Common.Objects.InsCollection(Of UnderwritingType)
            End If

            Return m_UnderwritingTypes
        End Get
    End Property

    ''' <summary>
    ''' Given an underwriting type id, returns the underwrite type object
    ''' </summary>
    ''' <param name="underwritingTypeId">id indicating the underwritting type</param>
    ''' <returns>Underwriting type object matching the specified id</returns>
    Public ReadOnly Property UnderwritingType(ByVal underwritingTypeId As Byte) As UnderwritingType
        Get
            ' Unlike the other lookups, which take an Integer, this one takes its id as a Byte. A
            ' caller holding an Integer id must convert it first, so only ids from 0 to 255 can be
            ' passed.
            Return UnderwritingTypes.ItemByKey(Function(item As UnderwritingType) item.UnderwritingTypeId = underwritingTypeId)
        End Get
    End Property

    ''' <summary>
    ''' Returns the same constant for every instance, whatever the user type or cache edition.
    ''' </summary>
    Public Overrides ReadOnly Property DataCacheKey As String
        Get
            Return "SystemData"
        End Get
    End Property

    ''' <summary>
    ''' Returns a fixed string that is separate from DataCacheKey, so the hash entry and the data
    ''' entry use different keys.
    ''' </summary>
    Public Overrides ReadOnly Property HashCacheKey As String
        Get
            Return "SystemData_Hashes"
        End Get
    End Property

    ''' <summary>
    ''' Passes 0 to the base as the user type id and loads nothing. The collections start empty, and
    ''' the support objects are left as their fields start out.
    ''' </summary>
    Public Sub New()
        MyBase.New(0)
    End Sub

    Public Sub New(ByVal sourceData As System.Data.DataSet, ByVal userTypeId As Integer, ByVal cacheEdition As Integer)

        ' The base constructor receives userTypeId before anything is loaded.
        ' LoadSupportObjectsData later reads it back through Me.UserTypeId.
        MyBase.New(userTypeId)

        ' Tables and support objects are loaded only when CanLoad accepts the dataset. Otherwise
        ' the object keeps its initial empty state.
        If Me.CanLoad(sourceData) Then LoadData(sourceData)
        ' Runs after the load attempt, so the edition is recorded even when CanLoad rejects the
        ' dataset and nothing is loaded.
        m_CacheEdition = cacheEdition

    End Sub

#Region "Loaders for component tables -- (shared)"
    ''' <summary>
    ''' Loads the four table ranges first and the support objects last. All five steps read the same
    ''' DataSet.
    ''' </summary>
    Protected Overloads Overrides Sub LoadData(ByVal sourceData As System.Data.DataSet)
        LoadData_A_C(sourceData)
        LoadData_D_L(sourceData)
        LoadData_M_Q(sourceData)
        LoadData_R_Z(sourceData)
        ' Running this last means each support object is built only after the four range loaders
        ' have completed.
        LoadSupportObjectsData(sourceData)
    End Sub

    ''' <summary>
    ''' Public, so it can be called again on an existing instance. It passes language to each range
    ''' loader but does not rebuild PolicyDetailSettings, Billing or Accounting, which keep whatever
    ''' an earlier load set.
    ''' </summary>
    Public Overloads Sub LoadData(ByVal sourceData As System.Data.DataSet, ByVal language As String)
        LoadData_A_C(sourceData, language)
        LoadData_D_L(sourceData, language)
        LoadData_M_Q(sourceData, language)
        LoadData_R_Z(sourceData, language)
    End Sub

    ''' <summary>
    ''' Shared, and simply returns the list that BaseGetKnownTypes returns.
    ''' </summary>
    Private Shared Function GetKnownTypes() As List(Of Type)
        Return BaseGetKnownTypes()
    End Function

    ''' <summary>
    ''' Returns the collection registered under tableName, or Nothing when no such name exists.
    ''' Callers must check for Nothing before using the result.
    ''' </summary>
    Public Function GetSystemDataTable(ByVal tableName As String) As InsCollection(Of StaticDataObjectBase)

        Dim rValue As InsCollection(Of StaticDataObjectBase) = Nothing

        ' Checks ContainsKey before indexing, so an unknown name falls through to Nothing instead
        ' of indexing with a missing key.
        If TableAliases.ContainsKey(tableName) Then
            rValue = TableAliases(tableName)
        End If

        Return rValue

    End Function


#End Region

#Region "Support Objects"

    ''' <summary>
    ''' Each call builds three new objects from the dataset and the current UserTypeId and replaces
    ''' any earlier ones.
    ''' </summary>
    Protected Sub LoadSupportObjectsData(ByVal sourceData As System.Data.DataSet)
        m_policyDetailSettings = New Diamond.Common.StaticDataManager.SupportObjects.SystemData.PolicyDetailSettings(sourceData, Me.UserTypeId)
        m_billingObjects = New Diamond.Common.StaticDataManager.SupportObjects.SystemData.Billing(sourceData, Me.UserTypeId)
        m_AccountingObjects = New Diamond.Common.StaticDataManager.SupportObjects.SystemData.Accounting(sourceData, Me.UserTypeId)
    End Sub

    ''' <summary>
    ''' Unlike the collection properties, this getter and the two after it return their fields
    ''' without creating anything. Their value before LoadSupportObjectsData runs depends on how
    ''' those fields start out.
    ''' </summary>
    Public ReadOnly Property PolicyDetailSettings() As Diamond.Common.StaticDataManager.SupportObjects.SystemData.PolicyDetailSettings
        Get
            Return m_policyDetailSettings
        End Get
    End Property

    ''' <summary>
    ''' Returns the object stored in m_billingObjects by the most recent LoadSupportObjectsData
    ''' call.
    ''' </summary>
    Public ReadOnly Property Billing() As Diamond.Common.StaticDataManager.SupportObjects.SystemData.Billing
        Get
            Return m_billingObjects
        End Get
    End Property

    ''' <summary>
    ''' Returns m_AccountingObjects as the most recent LoadSupportObjectsData call set it.
    ''' </summary>
    Public ReadOnly Property Accounting() As Diamond.Common.StaticDataManager.SupportObjects.SystemData.Accounting
        Get

            Return m_AccountingObjects
        End Get
    End Property

#End Region

End Class
End Namespace
