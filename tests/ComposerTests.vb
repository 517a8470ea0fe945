Imports System.Data
Imports Diamond.Common.Composer.Objects
Imports Diamond.Common.Composer.Objects.Form
Imports Diamond.Common.Composer.Objects.StaticData
Imports Diamond.Common.Objects.RuleEngine
Imports Ralrolor.RuleEngine.Common
Imports Ralrolor.RuleEngine.Common.Objects.RuleData

''' <summary>
''' Tests for composer check-out and check-in, form comparison, revision merge entries, static-data
''' compare and merge, and rule overrides built from a rule log; the nested CodeTypes gives the
''' static-data tests a concrete table to work on.
''' </summary>
Public Class ComposerTests

    ''' <summary>A static-data table keyed on type_code, as the composer loads one.</summary>
    Public Class CodeTypes
        Inherits TypeDefinitionBase

        ''' <summary>
        ''' Builds both halves the tests need: SystemTypeSchema, with one row per column giving
        ''' table, column, key flag, field role and SQL type, and the SystemTypes table that holds
        ''' the data. Only type_code has pk_col 1, so it is the one key column, and the merge tests
        ''' use rows that share a type_code value between source and target.
        ''' </summary>
        Public Sub New()
            TableName = "CodeTypes"
            Dim schema As New DataTable()
            schema.Columns.Add("table_name", GetType(String))
            schema.Columns.Add("column_name", GetType(String))
            schema.Columns.Add("pk_col", GetType(Integer))
            schema.Columns.Add("field_type", GetType(String))
            schema.Columns.Add("data_type", GetType(String))
            schema.Rows.Add("CodeTypes", "type_code", 1, "TypeID", "varchar")
            schema.Rows.Add("CodeTypes", "workspace_key", 0, "WorkspaceKey", "int")
            schema.Rows.Add("CodeTypes", "metadata_key", 0, "MetadataKey", "int")
            schema.Rows.Add("CodeTypes", "dscr", 0, "Description", "varchar")
            SystemTypeSchema = schema
            ' SystemTypes carries more columns than the schema lists. The version, status,
            ' check-out, merge and change columns are bookkeeping that AddRow fills and the merge
            ' tests read back, such as producttypeversion_id and row_merged.
            For Each col In New String() {"type_code", "dscr"}
                SystemTypes.Columns.Add(col, GetType(String))
            Next
            For Each col In New String() {"workspace_key", "metadata_key", "customer_id", "producttypeversion_id", "statuscode_id", "checked_out_users_id", "checkin_num", "has_changed"}
                SystemTypes.Columns.Add(col, GetType(Integer))
            Next
            ' These two are Boolean rather than Integer, since AddRow writes True or False into
            ' both and the merge test reads row_merged through CBool.
            SystemTypes.Columns.Add("row_merged", GetType(Boolean))
            SystemTypes.Columns.Add("user_has_changed", GetType(Boolean))
        End Sub

        ''' <summary>
        ''' Fills a data row with fixed bookkeeping values: workspace and metadata key 1, version 5,
        ''' status 1, no check-out user and not merged. This lets the overrides below convert
        ''' workspace_key without meeting DBNull. The changed argument lands in user_has_changed,
        ''' and the merge tests set it True on the source rows they expect to reach the target.
        ''' customer_id, checkin_num and has_changed stay DBNull.
        ''' </summary>
        Public Function AddRow(code As String, dscr As String, changed As Boolean) As DataRow
            Dim row As DataRow = SystemTypes.NewRow()
            row("type_code") = code : row("dscr") = dscr : row("workspace_key") = 1 : row("metadata_key") = 1
            row("producttypeversion_id") = 5 : row("statuscode_id") = 1 : row("checked_out_users_id") = 0
            row("row_merged") = False : row("user_has_changed") = changed
            ' The row is added to SystemTypes before it is returned, so a caller that keeps the
            ' reference is editing a row already in the table.
            SystemTypes.Rows.Add(row)
            Return row
        End Function

        ''' <summary>
        ''' Auto-property left at its default of 0; no test here sets it.
        ''' </summary>
        Public Overrides Property ComponentId As Integer

        ''' <summary>
        ''' Emits one change record for the column named: summary "&lt;column&gt; changed", the
        ''' column name as the property changed, the current row's value, and the row's type_code as
        ''' its only key. With source dscr Changed against target Alpha, MergeUpdatesChangedColumn
        ''' reads back a last record naming dscr. CInt on workspace_key needs a filled value, which
        ''' AddRow supplies.
        ''' </summary>
        Protected Overrides Sub AddComponentChangesToListForChangedRow(changes As List(Of ComponentChanges), columnName As String, currentRow As DataRow, foundRow As DataRow, rowHasChanged As Boolean)
            AddComponentChangesToList(changes, $"{columnName} changed", columnName, currentRow(columnName), 1,
                                             New Dictionary(Of String, String) From {{"type_code", CStr(currentRow("type_code"))}}, CInt(currentRow("workspace_key")))
        End Sub

        ''' <summary>
        ''' A row with no counterpart yields one record whose summary is its type_code plus "
        ''' added", under the property RowAdded. Row B gives "B added", which is the last summary
        ''' MergeCopiesNewRowIntoTarget expects from Merge.
        ''' </summary>
        Protected Overrides Sub AddComponentChangesToListForNewRow(changes As List(Of ComponentChanges), currentRow As DataRow)
            AddComponentChangesToList(changes, $"{currentRow("type_code")} added", "RowAdded", currentRow("type_code"), 1,
                                             New Dictionary(Of String, String) From {{"type_code", CStr(currentRow("type_code"))}}, CInt(currentRow("workspace_key")))
        End Sub
    End Class

    ''' <summary>
    ''' Only the id and a display name are set; check-out ownership in these tests is compared by
    ''' UsersId, so CheckedOutUsersId becomes 5.
    ''' </summary>
    Private Shared Function NewUser(id As Integer) As Diamond.Common.Objects.User
        Return New Diamond.Common.Objects.User() With {.UsersId = id, .FullName = "User " & id}
    End Function

    ''' <summary>
    ''' One validation collector is shared by every call, so the HasAnyItems check after the refused
    ''' calls only shows that something was recorded along the way. Order matters: user 5 takes the
    ''' form, and user 6 is refused both check-out and check-in while 5 holds it. Only then does 5
    ''' check in, which leaves IsCheckIn set.
    ''' </summary>
    <Fact>
    Public Sub CheckOutAndInByHolderOnly()
        Dim root As New ComposerRootObject()
        Dim form As New Forms()
        Dim validation As New Diamond.Common.Objects.DiamondValidation()

        Assert.True(form.CheckOut(NewUser(5), root, "Form", validation))
        Assert.Equal(5, form.CheckedOutUsersId)
        Assert.False(form.CheckOut(NewUser(6), root, "Form", validation))
        Assert.False(form.CheckIn(NewUser(6), root, "Form", validation))
        Assert.True(validation.HasAnyItems())
        Assert.True(form.CheckIn(NewUser(5), root, "Form", validation))
        Assert.True(form.IsCheckIn)
    End Sub

    <Fact>
    Public Sub HistoryRootRefusesCheckOut()
        ' A root flagged as a history record refuses check-out even though the form is free, and
        ' the refusal leaves an item in the validation collector.
        Dim root As New ComposerRootObject() With {.IsHistoryRecord = True}
        Dim validation As New Diamond.Common.Objects.DiamondValidation()
        Assert.False(New Forms().CheckOut(NewUser(5), root, "Form", validation))
        Assert.True(validation.HasAnyItems())
    End Sub

    <Fact>
    Public Sub CheckedOutItemsListOtherUsersHold()
        ' The argument is the user asking. The holder, user 5, sees no rows for its own check-out.
        ' User 6 sees one row, with holder 5 in users_id and the form's FormId 3 in component_id.
        Dim form As New Forms() With {.FormId = 3, .CheckedOutUsersId = 5, .IsCheckedOut = True}
        Assert.Equal(0, form.CreateCheckedOutItemsTable(5).Rows.Count)
        Dim held As DataRow = form.CreateCheckedOutItemsTable(6).Rows.Cast(Of DataRow).Single()
        Assert.Equal(5, held("users_id"))
        Assert.Equal(3, held("component_id"))
    End Sub

    <Fact>
    Public Sub CompareFormsGivesChangeRecords()
        Dim older As New Forms() With {.FormId = 3, .FormNumber = "B-1"}
        Dim newer As New Forms() With {.FormId = 3, .FormNumber = "B-2"}

        ' Compare runs newer against older. Two records are expected in a fixed order: a Header
        ' record first, then Form Number carrying the new value B-2.
        ' ConvertComponentChangesToString turns them into readable text.
        Dim changes = newer.Compare(older)

        Assert.Equal(2, changes.Count)
        Assert.Equal("Header", changes(0).PropertyChanged)
        Assert.Equal("Form Number", changes(1).PropertyChanged)
        Assert.Equal("B-2", changes(1).NewValue)
        Assert.Contains("Form number has been changed to B-2", ConvertComponentChangesToString(changes))
    End Sub

    <Fact>
    Public Sub CompareNewFormIsCreation()
        ' With Nothing as the older side there is nothing to diff, and the form is reported as a
        ' single record whose NewValue is Created.
        Dim changes = New Forms() With {.FormId = 3}.Compare(Nothing)
        Assert.Equal("Created", changes.Single().NewValue)
    End Sub

    <Fact>
    Public Sub MergeEntryRecordsCompareText()
        Dim changes = New Forms() With {.FormId = 3, .FormNumber = "B-2"}.Compare(New Forms() With {.FormId = 3, .FormNumber = "B-1"})
        Dim entry As New RevisionLogEntry() With {.CheckInComment = "renumber", .RevisionLogId = 4}

        ' The merge entry is both returned and appended to MergeEntries as the same instance. It
        ' takes ProductTypeVersionId 12 from the second constructor argument and gets
        ' RevisionLogId 0 rather than the parent's 4. It inherits the parent's check-in comment
        ' and keeps the changes as text in CompareChanges.
        Dim merged = entry.AddMergeRevisionEntry(New ComponentCanMergeToVersion("Version 2", 12, "Form", 3, 1, "B-2") With {.ChangesBetweenVersions = changes})

        Assert.Same(merged, entry.MergeEntries.Single())
        Assert.Equal(12, merged.ProductTypeVersionId)
        Assert.Equal(0, merged.RevisionLogId)
        Assert.Equal("renumber", merged.CheckInComment)
        Assert.Contains("Form number has been changed to B-2", merged.CompareChanges)
    End Sub

    <Fact>
    Public Sub MergeCopiesNewRowIntoTarget()
        ' Source holds A (unchanged) and B (flagged changed), while target holds only A, so B is
        ' the row the merge must add. Compare builds the change list, and Merge applies it with
        ' version 9.
        Dim source As New CodeTypes()
        source.AddRow("A", "Alpha", False)
        source.AddRow("B", "Beta", True)
        Dim target As New CodeTypes()
        target.AddRow("A", "Alpha", False)

        Dim changes = source.Compare(target)
        Dim merged = source.Merge(target, changes, 9)

        Assert.Equal(2, target.SystemTypes.Rows.Count)
        Dim copied As DataRow = target.SystemTypes.Select("type_code = 'B'").Single()
        Assert.Equal("Beta", copied("dscr"))
        ' The copied row takes the version passed to Merge, 9, in place of the 5 that AddRow
        ' wrote. It is flagged row_merged and gets metadata_key -5 instead of the source's 1.
        Assert.Equal(9, copied("producttypeversion_id"))
        Assert.True(CBool(copied("row_merged")))
        Assert.Equal(-5, copied("metadata_key"))
        Assert.Equal("B added", merged.Last().Summary)
    End Sub

    <Fact>
    Public Sub MergeUpdatesChangedColumn()
        Dim source As New CodeTypes()
        ' Key A is on both sides with a different dscr and the source flagged changed. The merge
        ' therefore updates the existing target row in place rather than adding one, and the
        ' target still has that row at index 0.
        source.AddRow("A", "Changed", True)
        Dim target As New CodeTypes()
        target.AddRow("A", "Alpha", False)

        Dim changes = source.Compare(target)
        source.Merge(target, changes, 9)

        Assert.Equal("dscr", changes.Last().PropertyChanged)
        Assert.Equal("Changed", target.SystemTypes.Rows(0)("dscr"))
    End Sub

    <Fact>
    Public Sub AddNewRowAndDeleteRowToggleStatus()
        Dim types As New CodeTypes()
        ' A new row gets workspace_key -5, and the same number as text in the string key column
        ' type_code. DeleteRow is shared and acts on the row alone; afterwards the row is still
        ' readable and its statuscode_id holds Deleted.
        Dim row As DataRow = types.AddNewRow(2, 9)
        Assert.Equal(-5, row("workspace_key"))
        Assert.Equal("-5", row("type_code"))
        TypeDefinitionBase.DeleteRow(row)
        Assert.Equal(CInt(Diamond.Common.Enums.StatusCode.Deleted), CInt(row("statuscode_id")))
    End Sub

    <Fact>
    Public Sub AddNewRowWithTypeIdWritesTheTypeId()
        Dim types As New CodeTypes()
        ' Passing 12 as the fourth argument puts "12" into type_code, instead of the number used
        ' for workspace_key.
        Dim row As DataRow = types.AddNewRow(2, 9, False, 12)
        Assert.Equal("12", row("type_code"))
    End Sub

    <Fact>
    Public Sub CheckInKeepsItsCommentsOverTheWire()
        Dim sent As New CheckIn("Merged", "Fixed the rates", New List(Of ComponentCanMergeToVersion))
        ' MessagesTests.RoundTrip sends the message through serialization. Both comments must
        ' survive, and the list of versions to merge must come back non-null even though it was
        ' sent empty.
        Dim received As CheckIn = MessagesTests.RoundTrip(sent)
        Assert.Equal("Merged", received.AutomaticComment)
        Assert.Equal("Fixed the rates", received.UserComment)
        Assert.NotNull(received.ProductTypeVersionsToMergeUp)
    End Sub

    ''' <summary>
    ''' A log at override level 3 with one message holding two Driver risk keys, numbered 1 and 2.
    ''' It also sets a policy id, error log id, image number and term dates, some of which the
    ''' override test reads back.
    ''' </summary>
    Private Shared Function LevelThreeLog() As PolicyRuleLog
        Dim message As New RuleLogMessage() With {.Message = "Too many drivers", .RiskKeys = New List(Of RuleLogMessageRiskKey)}
        message.RiskKeys.Add(New RuleLogMessageRiskKey() With {.RuleLogMessageRiskKeyNumber = 1, .TypeName = "Driver", .UnitNumber = "1", .Message = "first"})
        message.RiskKeys.Add(New RuleLogMessageRiskKey() With {.RuleLogMessageRiskKeyNumber = 2, .TypeName = "Driver", .UnitNumber = "2", .Message = "second"})
        Return New PolicyRuleLog() With {.RuleId = 44, .ErrorLogId = 11, .RuleOverrideLevelId = 3, .PolicyId = 100, .ImageNumber = 2,
                                        .TermEffectiveDate = #1/1/2026#, .TermExpirationDate = #1/1/2027#,
                                        .Messages = New List(Of RuleLogMessage) From {message}}
    End Function

    <Fact>
    Public Sub CreateOverrideFromRuleLog()
        Dim version As New RuleVersion() With {.RuleCategoryId = 1, .EffectiveDate = #1/1/2020#, .ExpirationDate = #1/1/2030#}

        ' Create copies PolicyId 100 and ErrorLogId 11 (as OriginalErrorLogId) and records 7 as
        ' ApprovedUserId. It takes its EffectiveDate from the log's term rather than from the rule
        ' version's range. The override itself is not ignored; of the two risk keys only the
        ' second is, and its text is kept. The default indexer answers True for a date inside the
        ' term.
        Dim created = DirectCast(RuleOverride.Create(LevelThreeLog(), version, 7, 0, 2), PolicyRuleOverride)

        Assert.Equal(100, created.PolicyId)
        Assert.Equal(11, created.OriginalErrorLogId)
        Assert.Equal(7, created.ApprovedUserId)
        Assert.Equal(#1/1/2026#, created.EffectiveDate)
        Assert.False(created.Ignore)
        Dim keys = created.Messages.Single().RiskKeys
        Assert.False(keys(0).Ignore)
        Assert.True(keys(1).Ignore)
        Assert.Equal("second", keys(1).Message)
        Assert.True(created(#6/1/2026#))
    End Sub

    <Fact>
    Public Sub OverrideOnlyForPolicyRuleCategories()
        ' Category 2 instead of 1 makes Create return Nothing for the same log, so an override
        ' comes only from a version of the accepted category.
        Dim version As New RuleVersion() With {.RuleCategoryId = 2}
        Assert.Null(RuleOverride.Create(LevelThreeLog(), version, 7, 0, 2))
    End Sub

End Class
