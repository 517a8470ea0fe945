' Gathers the collections a claims dashboard shows (claims, news, personnel, workflow tasks, KPI
' metrics and lookup lists) into one InsObject, plus an array of policy numbers. Every collection
' property follows one pattern: the getter creates an empty InsCollection when its private field
' is Nothing, and the setter hands the new collection to the inherited SetFieldValue. Unlike the
' other dashboard classes, it carries no DataTable or DataContract attribute and no DataField
' mappings, only Serializable.
Namespace Objects.Claims.Dashboard
    <Serializable>
    Public Class ControlLoadData
        Inherits InsObject


        Public Property ClaimNumbers() As InsCollection(Of RecentClaimNumber)
            Get
                ' Creating the collection on demand lets callers add to ClaimNumbers without
                ' checking for Nothing; the new collection is stored straight into the field, so
                ' SetFieldValue is not called for it.
                If m_ClaimNumbers Is Nothing Then m_ClaimNumbers = New InsCollection(Of RecentClaimNumber)()
                Return m_ClaimNumbers
            End Get
            Set(value As InsCollection(Of RecentClaimNumber))
                ' Assigning Nothing here does not make the getter return Nothing later: if the
                ' field ends up Nothing, the next read replaces it with a fresh empty collection.
                SetFieldValue(Of InsCollection(Of RecentClaimNumber))(m_ClaimNumbers, value, "ClaimNumbers", True)
            End Set
        End Property
        ''' <summary>
        ''' The fields here are Private, unlike the Protected fields of the other dashboard classes,
        ''' so a derived class must go through the properties.
        ''' </summary>
        Private m_ClaimNumbers As InsCollection(Of RecentClaimNumber)


        ''' <summary>
        ''' PolicySystemComboData and LossTypes share the ComboData2 element type but are separate
        ''' fields, so filling one leaves the other empty.
        ''' </summary>
        Public Property PolicySystemComboData() As InsCollection(Of Objects.ComboData2)
            Get
                If m_PolicySystemComboData Is Nothing Then m_PolicySystemComboData = New InsCollection(Of Objects.ComboData2)()
                Return m_PolicySystemComboData
            End Get
            Set(value As InsCollection(Of Objects.ComboData2))
                SetFieldValue(Of InsCollection(Of Objects.ComboData2))(m_PolicySystemComboData, value, "PolicySystemComboData", True)
            End Set
        End Property
        Private m_PolicySystemComboData As InsCollection(Of Objects.ComboData2)


        Public Property NewsItems() As InsCollection(Of NewsItem)
            Get
                If m_NewsItems Is Nothing Then m_NewsItems = New InsCollection(Of NewsItem)()
                Return m_NewsItems
            End Get
            Set(value As InsCollection(Of NewsItem))
                SetFieldValue(Of InsCollection(Of NewsItem))(m_NewsItems, value, "NewsItems", True)
            End Set
        End Property
        Private m_NewsItems As InsCollection(Of NewsItem)


        Public Property PendingClaimsListDataItems() As InsCollection(Of List.LoadPendingClaimsListDataItem)
            Get
                If m_PendingClaimsListDataItems Is Nothing Then m_PendingClaimsListDataItems = New InsCollection(Of List.LoadPendingClaimsListDataItem)()
                Return m_PendingClaimsListDataItems
            End Get
            Set(value As InsCollection(Of List.LoadPendingClaimsListDataItem))
                SetFieldValue(Of InsCollection(Of List.LoadPendingClaimsListDataItem))(m_PendingClaimsListDataItems, value, "PendingClaimsListDataItems", True)
            End Set
        End Property
        Private m_PendingClaimsListDataItems As InsCollection(Of List.LoadPendingClaimsListDataItem)


        Public Property MyClaimsList() As InsCollection(Of List.ListBySearch)
            Get
                If m_MyClaimsList Is Nothing Then m_MyClaimsList = New InsCollection(Of List.ListBySearch)()
                Return m_MyClaimsList
            End Get
            Set(value As InsCollection(Of List.ListBySearch))
                SetFieldValue(Of InsCollection(Of List.ListBySearch))(m_MyClaimsList, value, "MyClaimsList", True)
            End Set
        End Property
        Private m_MyClaimsList As InsCollection(Of List.ListBySearch)


        Public Property LossTypes() As InsCollection(Of Objects.ComboData2)
            Get
                If m_LossTypes Is Nothing Then m_LossTypes = New InsCollection(Of Objects.ComboData2)()
                Return m_LossTypes
            End Get
            Set(value As InsCollection(Of Objects.ComboData2))
                SetFieldValue(Of InsCollection(Of Objects.ComboData2))(m_LossTypes, value, "LossTypes", True)
            End Set
        End Property
        Private m_LossTypes As InsCollection(Of Objects.ComboData2)


        Public Property PersonnelList() As InsCollection(Of Personnel.ClaimPersonnel)
            Get
                If m_PersonnelList Is Nothing Then m_PersonnelList = New InsCollection(Of Personnel.ClaimPersonnel)()
                Return m_PersonnelList
            End Get
            Set(value As InsCollection(Of Personnel.ClaimPersonnel))
                SetFieldValue(Of InsCollection(Of Personnel.ClaimPersonnel))(m_PersonnelList, value, "PersonnelList", True)
            End Set
        End Property
        Private m_PersonnelList As InsCollection(Of Personnel.ClaimPersonnel)


        ''' <summary>
        ''' Tasks and MilestoneTasks both hold Workflow.Workflow items in independent collections;
        ''' an item added to one does not appear in the other.
        ''' </summary>
        Public Property Tasks() As InsCollection(Of Workflow.Workflow)
            Get
                If m_Tasks Is Nothing Then m_Tasks = New InsCollection(Of Workflow.Workflow)()
                Return m_Tasks
            End Get
            Set(value As InsCollection(Of Workflow.Workflow))
                SetFieldValue(Of InsCollection(Of Workflow.Workflow))(m_Tasks, value, "Tasks", True)
            End Set
        End Property
        Private m_Tasks As InsCollection(Of Workflow.Workflow)


        Public Property MilestoneTasks() As InsCollection(Of Workflow.Workflow)
            Get
                If m_MilestoneTasks Is Nothing Then m_MilestoneTasks = New InsCollection(Of Workflow.Workflow)()
                Return m_MilestoneTasks
            End Get
            Set(value As InsCollection(Of Workflow.Workflow))
                SetFieldValue(Of InsCollection(Of Workflow.Workflow))(m_MilestoneTasks, value, "MilestoneTasks", True)
            End Set
        End Property
        Private m_MilestoneTasks As InsCollection(Of Workflow.Workflow)


        ''' <summary>
        ''' Unlike every collection property, PolicyNumbers has no lazy default: the getter returns
        ''' Nothing until a value is set, so callers must test for Nothing before reading its
        ''' Length.
        ''' </summary>
        Public Property PolicyNumbers() As String()
            Get
                Return m_PolicyNumbers
            End Get
            Set(value As String())
                SetFieldValue(Of String())(m_PolicyNumbers, value, "PolicyNumbers", True)
            End Set
        End Property
        ''' <summary>
        ''' This is the only field in the class marked as a DataMember; no other member here has a
        ''' serialization attribute.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="PolicyNumbers", EmitDefaultValue:=False)>
        Private m_PolicyNumbers() As String


        Public Property MilestoneTypeKpiMetrics() As InsCollection(Of Workflow.Dashboard.MilestoneTypeKpiMetric)
            Get
                ' The metrics come from the Workflow.Dashboard namespace but use the same
                ' on-demand creation, so a set that was never filled reads as an empty collection,
                ' not Nothing.
                If m_MilestoneTypeKpiMetrics Is Nothing Then m_MilestoneTypeKpiMetrics = New InsCollection(Of Workflow.Dashboard.MilestoneTypeKpiMetric)()
                Return m_MilestoneTypeKpiMetrics
            End Get
            Set(value As InsCollection(Of Workflow.Dashboard.MilestoneTypeKpiMetric))
                SetFieldValue(Of InsCollection(Of Workflow.Dashboard.MilestoneTypeKpiMetric))(m_MilestoneTypeKpiMetrics, value, "MilestoneTypeKpiMetrics", True)
            End Set
        End Property
        Private m_MilestoneTypeKpiMetrics As InsCollection(Of Workflow.Dashboard.MilestoneTypeKpiMetric)

    End Class
End Namespace
