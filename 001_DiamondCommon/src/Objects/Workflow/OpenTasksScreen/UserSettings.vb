' Holds one user's open-tasks screen settings in three lazily created collections: task-list
' columns, milestone work-plan columns and field defaults. The Get* helpers filter Columns by
' Visible plus a second flag and sort by an order field. The Default*Order methods then renumber
' such a filtered list from 0, so DefaultSortOrder() and DefaultTooltipDisplayOrder() compact the
' order values of only the shown columns. MergeDefaultColumns backfills missing columns from a
' default set, and UserId and UserCategoryId are read from the first column rather than stored.
Imports System.Linq
Imports System.Runtime.Serialization

Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Workflow.OpenTasksScreen
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <KnownType(GetType(UserSettingsColumn))>
    <KnownType(GetType(FieldDefaultByUser))>
    Partial Public Class UserSettings : Inherits InsObject
        ''' <summary>
        ''' Built on the first read of Children and cached; it is marked NonSerialized, so it is not
        ''' carried in the serialized form and is rebuilt on the next read.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of UserSettings)
        Private m_Columns As InsCollection(Of UserSettingsColumn)
        Private m_FieldDefaults As InsCollection(Of FieldDefaultByUser)
        Private m_MilestoneWorkPlanColumns As InsCollection(Of UserSettingsWorkPlanColumn)

        ''' <summary>
        ''' Never returns Nothing: an empty collection is created and kept on first access, so even
        ''' reading UserId or UserCategoryId allocates it.
        ''' </summary>
        Public Property Columns As InsCollection(Of UserSettingsColumn)
            Get
                If (m_Columns Is Nothing) Then
                    m_Columns = New InsCollection(Of UserSettingsColumn)
                End If
                Return m_Columns
            End Get
            Set(value As InsCollection(Of UserSettingsColumn))
                SetFieldValue(m_Columns, value, NameOf(Columns), False)
            End Set
        End Property

        Public Property MilestoneWorkPlanColumns As InsCollection(Of UserSettingsWorkPlanColumn)
            Get
                If m_MilestoneWorkPlanColumns Is Nothing Then
                    m_MilestoneWorkPlanColumns = New InsCollection(Of UserSettingsWorkPlanColumn)
                End If
                Return m_MilestoneWorkPlanColumns
            End Get
            Set(value As InsCollection(Of UserSettingsWorkPlanColumn))
                SetFieldValue(m_MilestoneWorkPlanColumns, value, NameOf(MilestoneWorkPlanColumns), False)
            End Set
        End Property

        Public Property FieldDefaults As InsCollection(Of FieldDefaultByUser)
            Get
                If (m_FieldDefaults Is Nothing) Then
                    m_FieldDefaults = New InsCollection(Of FieldDefaultByUser)
                End If
                Return m_FieldDefaults
            End Get
            Set(value As InsCollection(Of FieldDefaultByUser))
                SetFieldValue(m_FieldDefaults, value, NameOf(FieldDefaults), False)
            End Set
        End Property

        ''' <summary>
        ''' Both ids come from the first column only; with no columns the Int32 conversion of
        ''' Nothing gives 0.
        ''' </summary>
        Public ReadOnly Property UserCategoryId As Int32
            Get
                If (Columns.SafeCount() > 0) Then Return Columns.First.UserCategoryId Else Return Nothing
            End Get
        End Property

        Public ReadOnly Property UserId As Int32
            Get
                If (Columns.SafeCount() > 0) Then Return Columns.First.UserId Else Return Nothing
            End Get
        End Property

        ''' <summary>
        ''' Extends the base Children with get/set pairs for Columns and FieldDefaults only,
        ''' registered once per instance.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Objects.Children
            Get
                If (m_Children IsNot Nothing) Then Return m_Children

                m_Children = New Children(Of UserSettings)(MyBase.Children)
                m_Children.Add(NameOf(Columns), Function(x) x.Columns, Sub(x, y) x.Columns = y)

                m_Children.Add(NameOf(FieldDefaults), Function(x) x.FieldDefaults,
                               Sub(x, y) x.FieldDefaults = y)

                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Numbers DisplayOrder 0, 1, 2 and so on in the enumeration order of the given list, so
        ''' the caller decides the order; an empty list changes nothing.
        ''' </summary>
        Public Sub DefaultDisplaySortOrder(items As InsCollection(Of UserSettingsColumn))
            If items.SafeCount() = 0 Then Return
            Dim sortOrder As Byte = 0
            For Each item As UserSettingsColumn In items
                item.DisplayOrder = sortOrder
                sortOrder += 1
            Next
        End Sub


        ''' <summary>
        ''' Renumbers only visible columns with EnableSorting, in the order GetAllColumnsForSorting
        ''' leaves them, so gaps close: three such columns holding 3, 7 and 9 end with 0, 1 and 2.
        ''' Hidden or unsortable columns keep their old SortOrder.
        ''' </summary>
        Public Sub DefaultSortOrder()
            DefaultSortOrder(GetAllColumnsForSorting)
        End Sub

        Public Sub DefaultSortOrder(items As InsCollection(Of UserSettingsColumn))
            If items.SafeCount() = 0 Then Return
            Dim sortOrder As Byte = 0
            For Each item As UserSettingsColumn In items
                item.SortOrder = sortOrder
                sortOrder += 1
            Next
        End Sub

        ''' <summary>
        ''' Same scheme for TooltipDisplayOrder, limited to visible columns with TooltipDisplay set.
        ''' </summary>
        Public Sub DefaultTooltipDisplayOrder()
            If Columns.SafeCount() = 0 Then Return
            DefaultTooltipDisplayOrder(GetAllTooltipColumns)
        End Sub

        Public Sub DefaultTooltipDisplayOrder(items As InsCollection(Of UserSettingsColumn))
            If items.SafeCount() = 0 Then Return
            Dim displayOrder As Byte = 0
            For Each item As UserSettingsColumn In items
                item.TooltipDisplayOrder = displayOrder
                displayOrder += 1
            Next
        End Sub

        ''' <summary>
        ''' Each Get* method builds a new collection on every call, so adding to or removing from
        ''' the result leaves this object's collections unchanged.
        ''' </summary>
        Public Function GetAllVisibleWorkPlanColumns() As InsCollection(Of UserSettingsWorkPlanColumn)
            Dim result = New InsCollection(Of UserSettingsWorkPlanColumn)

            For Each column In Me.MilestoneWorkPlanColumns
                If column.Visible Then result.Add(column)
            Next

            Return result
        End Function

        Public Function GetAllVisibleColumns() As InsCollection(Of UserSettingsColumn)
            Dim result = New InsCollection(Of UserSettingsColumn)

            For Each column In Me.Columns
                If column.Visible Then result.Add(column)
            Next

            Return result
        End Function

        Public Function GetAllColumnsForSorting() As InsCollection(Of UserSettingsColumn)
            Dim result = New InsCollection(Of UserSettingsColumn)

            For Each column In Me.Columns
                If (column.Visible AndAlso column.EnableSorting) Then result.Add(column)
            Next

            If result.SafeCount() > 0 Then
                result.Sort(Function(x) x.SortOrder)
            End If

            Return result
        End Function

        Public Function GetAllTooltipColumns() As InsCollection(Of UserSettingsColumn)
            Dim result = New InsCollection(Of UserSettingsColumn)

            For Each column In Me.Columns
                If (column.Visible AndAlso column.TooltipDisplay) Then result.Add(column)
            Next

            If result.SafeCount() > 0 Then
                result.Sort(Function(x) x.TooltipDisplayOrder)
            End If

            Return result
        End Function

        ''' <summary>
        ''' Find columns in DefaultColumns that aren't present in the user's ColumnSettings and add them in.
        ''' </summary>
        ''' <param name="userId">The user ID of the ColumnSettings to backfill.</param>
        ''' <param name="defaultColumns">The collection of columns from which to backfill.</param>
        Public Sub MergeDefaultColumns(userId As Int32, defaultColumns As InsCollection(Of UserSettingsColumn))
            ' Fallback when either side is empty: all of defaultColumns is added as is, then every
            ' column in Columns, including any the user already had, is stamped with userId and
            ' category 0. With no defaults but existing user columns, nothing is added and only
            ' the restamping happens.
            If defaultColumns.SafeCount() <= 0 OrElse Me.Columns.SafeCount() <= 0 Then
                Me.Columns.Add(defaultColumns, False)
                Me.Columns.ForEach(Sub(column)
                                       column.UserId = userId
                                       column.UserCategoryId = 0
                                   End Sub)
                Return
            End If

            ' Matching uses WorkflowColumnId only, and existing user columns are left as they are.
            ' If the user has columns 1 and 2 and the defaults hold 1, 2 and 3, only a copy of 3
            ' is added. A repeated id later in defaultColumns finds that copy and is skipped.
            For Each cSrc In defaultColumns
                Dim cMer = Me.Columns.FirstOrDefault(Function(c) c.WorkflowColumnId = cSrc.WorkflowColumnId)
                If cMer Is Nothing Then
                    cMer = DirectCast(cSrc.MakeCopy(), UserSettingsColumn)
                    cMer.UserId = userId
                    cMer.UserCategoryId = 0
                    ' Backfilled columns start hidden, so the user's visible set does not grow
                    ' when new default columns appear.
                    cMer.Visible = False
                    Me.Columns.Add(cMer)
                End If
            Next
        End Sub

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub
    End Class
End Namespace
