Imports System.Configuration
Imports System.Data
Imports System.Text.RegularExpressions
Imports System.Xml.Linq
Imports Diamond.Common.StaticDataManager
Imports Diamond.Common.StaticDataManager.Resolver
Imports Diamond.Common.StaticDataManager.Resolver.Objects
Imports SDO = Diamond.Common.StaticDataManager.Objects

''' <summary>
''' Static data containers loaded from small DataSets built here. Only the rows a test needs are
''' given; Build adds every other table and column the loaders read, empty or zero.
''' </summary>
Public Class StaticDataTests

    ''' <summary>
    ''' Namespace of the policy XML in the resolver tests; the elements are created and looked up in
    ''' it, so XName.Get must use the same value to find them.
    ''' </summary>
    Private Const Ns As String = "http://www.ralrolor.com/common/objects/1.0"

#Region " Helpers "

    ''' <summary>
    ''' Calls create until the loaders stop asking for a missing table (added empty) or a missing
    ''' column (added as 0; when the next try cannot read that 0, as a date).
    ''' </summary>
    Private Shared Function Build(Of T)(ds As DataSet, create As Func(Of DataSet, T)) As T
        ' The last column added as 0 is remembered. A cast or format failure on the next try is
        ' then blamed on that column, which is re-added as a date.
        Dim lastTable As DataTable = Nothing
        Dim lastColumn As String = Nothing
        ' Each failed pass adds exactly one table or column. For example, a loader missing 3
        ' tables and 10 columns, one of which must be a date, needs 15 tries: 14 failures, then
        ' success. The bound stops a loader that never stops failing.
        For attempt = 1 To 5000
            Try
                ' On success the object is returned at once. The DataSet keeps every table and
                ' column added on earlier passes, so the caller can reuse its schema.
                Return create(ds)
            Catch ex As Exception
                Dim e = ex
                ' Errors from loaders reached through reflection arrive wrapped. The inner
                ' exception is unwrapped so the two message patterns below see the loader's own
                ' text.
                While TypeOf e Is Reflection.TargetInvocationException AndAlso e.InnerException IsNot Nothing
                    e = e.InnerException
                End While
                ' A missing table is added with no columns and no rows. The loop retries without
                ' touching lastColumn, so a pending date swap stays possible.
                Dim m = Regex.Match(e.Message, "table not found for (\w+)\.")
                If m.Success Then
                    ds.Tables.Add(m.Groups(1).Value)
                    Continue For
                End If
                ' The match ignores case and allows an optional "the" and any punctuation before
                ' the table name. Group 1 is the column and group 2 is the table.
                m = Regex.Match(e.Message, "(?i)column '(\w+)' does not belong to (?:the )?table\W*(\w+)")
                If m.Success Then
                    lastTable = ds.Tables(m.Groups(2).Value)
                    lastColumn = m.Groups(1).Value
                    ' A missing column is first tried as Integer 0. Rows already present get 0
                    ' too, and the column is recorded so later AddRow calls include it.
                    SetColumn(lastTable, lastColumn, 0)
                ElseIf (TypeOf e Is InvalidCastException OrElse TypeOf e Is FormatException) AndAlso lastColumn IsNot Nothing Then
                    ' The column is dropped and added again rather than retyped, because a
                    ' DataColumn's type cannot change once the table holds data. Re-adding it also
                    ' overwrites its KnownColumns entry with the date.
                    lastTable.Columns.Remove(lastColumn)
                    SetColumn(lastTable, lastColumn, #1/1/2000#)
                    ' Clearing lastColumn makes a second cast error, with no new column in
                    ' between, rethrow instead of swapping the same column again.
                    lastColumn = Nothing
                Else
                    ' This rethrows the original exception, still wrapped if reflection wrapped
                    ' it, so a real loader error fails the test unchanged.
                    Throw
                End If
            End Try
        Next
        ' Reached only after 5000 failed tries.
        Throw New InvalidOperationException("The loaders kept asking for more tables or columns.")
    End Function

    ''' <summary>Columns found by earlier builds, per table, so later tests need no retries for them.</summary>
    Private Shared ReadOnly KnownColumns As New Dictionary(Of String, Dictionary(Of String, Object))(StringComparer.OrdinalIgnoreCase)

    ''' <summary>
    ''' Records the column and its value in KnownColumns under a case-insensitive table name. It
    ''' then adds the column with the value's type and fills every existing row, so rows added
    ''' before the column was found read the value and not DBNull.
    ''' </summary>
    Private Shared Sub SetColumn(table As DataTable, name As String, value As Object)
        ' The shared dictionary is read and written by every build, so each access takes this
        ' lock.
        SyncLock KnownColumns
            If Not KnownColumns.ContainsKey(table.TableName) Then KnownColumns(table.TableName) = New Dictionary(Of String, Object)
            KnownColumns(table.TableName)(name) = value
        End SyncLock
        ' The column's type follows the value: Integer for 0 and Date for the date fallback.
        table.Columns.Add(name, value.GetType())
        For Each row As DataRow In table.Rows
            row(name) = value
        Next
    End Sub

    ''' <summary>
    ''' One fully discovered, empty DataSet per container type, keyed by the type's simple name.
    ''' </summary>
    Private Shared ReadOnly Templates As New Dictionary(Of String, DataSet)

    ''' <summary>
    ''' A DataSet with every table the container reads, all empty; the tables are found once per
    ''' container and copied for each test.
    ''' </summary>
    Private Shared Function EmptyTables(Of T)(create As Func(Of DataSet, T)) As DataSet
        ' Discovery runs inside the lock, so two tests for one container never run the retry loop
        ' on the same template at once.
        SyncLock Templates
            Dim template As DataSet = Nothing
            ' Only the first call for a container type builds the template. Later calls just clone
            ' it.
            If Not Templates.TryGetValue(GetType(T).Name, template) Then
                template = New DataSet
                ' The aliases the container names in its TableAlias constants come first; Build adds
                ' the rest.
                Dim aliases = GetType(T).GetNestedTypes().Where(Function(n) n.Name = "TableAlias").SelectMany(Function(n) n.GetFields()).
                    Where(Function(f) f.IsLiteral AndAlso f.FieldType Is GetType(String)).Select(Function(f) CStr(f.GetRawConstantValue()))
                ' Names are made distinct ignoring case, so two constants naming one table in
                ' different case add it once.
                For Each name In aliases.Distinct(StringComparer.OrdinalIgnoreCase)
                    template.Tables.Add(name)
                Next
                ' Build runs the container against these tables and adds every further table and
                ' column it asks for. The object it builds is discarded; only the grown schema is
                ' kept.
                Build(template, create)
                Templates.Add(GetType(T).Name, template)
            End If
            ' Clone copies the schema without rows. Each test gets empty tables with every column
            ' and can add rows without touching the template or other tests.
            Return template.Clone()
        End SyncLock
    End Function

    ''' <summary>
    ''' Adds one row given as alternating names and values. For example, ("State", "state_id", 16,
    ''' "state", "OH") sets state_id to 16 and state to "OH". Columns that earlier builds found for
    ''' this table are added first with their recorded value as the default.
    ''' </summary>
    Private Shared Sub AddRow(ds As DataSet, tableName As String, ParamArray columnsAndValues() As Object)
        ' The table is created here when missing, as it is in DataSets started from New DataSet
        ' rather than EmptyTables.
        Dim table = If(ds.Tables(tableName), ds.Tables.Add(tableName))
        Dim known As Dictionary(Of String, Object) = Nothing
        SyncLock KnownColumns
            KnownColumns.TryGetValue(tableName, known)
            ' The entry is copied under the lock, so the loop below works on a snapshot while
            ' other builds may still add to the shared one.
            If known IsNot Nothing Then known = New Dictionary(Of String, Object)(known)
        End SyncLock
        If known IsNot Nothing Then
            For Each column In known.Where(Function(c) Not table.Columns.Contains(c.Key))
                ' A DefaultValue is set rather than a fill, so only new rows, this one included,
                ' get the recorded value. Columns already in the table keep their type and data.
                table.Columns.Add(column.Key, column.Value.GetType()).DefaultValue = column.Value
            Next
        End If
        Dim row = table.NewRow()
        For i = 0 To columnsAndValues.Length - 1 Step 2
            Dim name = CStr(columnsAndValues(i))
            ' A new column takes the type of its given value. A column that already exists keeps
            ' its type, so the value must convert to it.
            If Not table.Columns.Contains(name) Then table.Columns.Add(name, columnsAndValues(i + 1).GetType())
        Next
        For i = 0 To columnsAndValues.Length - 1 Step 2
            row(CStr(columnsAndValues(i))) = columnsAndValues(i + 1)
        Next
        ' All columns exist before any value is set, and only then is the row attached to the
        ' table.
        table.Rows.Add(row)
    End Sub

    ''' <summary>
    ''' Uses the same constructor arguments as the template made in SystemDataSet, so the tables the
    ''' loader asks for are already there.
    ''' </summary>
    Private Shared Function NewSystemData(ds As DataSet) As SystemData
        Return Build(ds, Function(d) New SystemData(d, 0, 1))
    End Function

    ''' <summary>Version 5 of company-state-LOB 7.</summary>
    Private Shared Function SystemDataSet() As DataSet
        ' Starts from the SystemData template, so only the rows a test cares about need to be
        ' given.
        Dim ds = EmptyTables(Function(d) New SystemData(d, 0, 1))
        ' Version 5 maps to company-state-LOB 7. The exclusion row and PolicyConfiguration use
        ' these same numbers to match.
        AddRow(ds, "Version", "version_id", 5, "companystatelob_id", 7)
        Return ds
    End Function

    ''' <summary>
    ''' Version data with coverage codes 10 (code version 100) and 11 (code version 110), tied to
    ''' a SystemData that excludes code 11 for company-state-LOB 7 at policy level during 2020.
    ''' </summary>
    Private Shared Function CoverageVersionData(Optional userTypeRestrictedCodeVersion As Integer = 0) As VersionData
        Dim sds = SystemDataSet()
        ' Excludes coverage code value 11 at policy level for company-state-LOB 7 from 1/1/2020 to
        ' 1/1/2021. The window tests show the start date counts as inside and the end date does
        ' not.
        AddRow(sds, "StaticDataConfigurationTypeExclusionVersion",
               "staticdataconfigurationtypeexclusionversion_id", 1, "staticdataconfigurationtype_id", CInt(Diamond.Common.Enums.StaticDataConfigurationType.CoverageCode),
               "staticdataconfigurationlevel_id", CInt(Diamond.Common.Enums.StaticDataConfigurationLevel.PolicyLevel), "excluded_value", 11,
               "companystatelob_id", 7, "configuration_start_date", #1/1/2020#, "configuration_end_date", #1/1/2021#)
        Dim sd = NewSystemData(sds)

        ' The VersionData template comes from the same constructor call as the build below.
        Dim vds = EmptyTables(Function(d) New VersionData(d, 5, 0, 1))
        AddRow(vds, "CoverageCode", "coveragecode_id", 10, "coveragecodeversion_id", 100, "coveragecode", "LIAB")
        AddRow(vds, "CoverageCode", "coveragecode_id", 11, "coveragecodeversion_id", 110, "coveragecode", "MEDPAY")
        ' Restricts a coverage code version for user type -1 with viewable_on_edit False. Passing
        ' 100 targets code 10, which only edit-mode lookups then hide.
        If userTypeRestrictedCodeVersion <> 0 Then
            ' UserTypeId reads -1 when no security token can be had, as in these tests.
            AddRow(vds, "CoverageCodeUserType", "coveragecodeversion_id", userTypeRestrictedCodeVersion, "usertype_id", -1, "viewable_on_edit", False)
        End If
        Dim vd = Build(vds, Function(d) New VersionData(d, 5, 0, 1))
        ' SystemData is attached after the build. The coverage-code filter reads the exclusion
        ' rows through this property, and without it no exclusion would apply.
        vd.SystemData = sd
        Return vd
    End Function

    ''' <summary>
    ''' Builds a policy-level configuration from an image for version 5 with a one-year term. For
    ''' example, 6/1/2020 gives a term from 6/1/2020 to 6/1/2021, and the effective date is what the
    ''' exclusion window is tested against.
    ''' </summary>
    Private Shared Function PolicyConfiguration(effectiveDate As Date) As SDO.StaticDataConfiguration
        Dim image As New Diamond.Common.Objects.Policy.Image
        image.VersionId = 5
        image.TransactionEffectiveDate = effectiveDate
        image.TransactionExpirationDate = effectiveDate.AddYears(1)
        Return New SDO.StaticDataConfiguration(image, Diamond.Common.Enums.StaticDataConfigurationLevel.PolicyLevel)
    End Function

    ''' <summary>
    ''' The ids are sorted, so assertions compare sets of codes without depending on list order.
    ''' </summary>
    Private Shared Function CodeIds(codes As IEnumerable(Of SDO.VersionData.CoverageCode)) As Integer()
        Return codes.Select(Function(c) c.CoverageCodeId).OrderBy(Function(i) i).ToArray()
    End Function

#End Region

#Region " Load "

    ''' <summary>
    ''' Checks that lookup by version id works, that lists refuse new items when the
    ''' designer-request flag is absent, and that GetSystemDataTable returns the same objects as the
    ''' typed list.
    ''' </summary>
    <Fact>
    Public Sub SystemData_LoadsRowsIntoReadOnlyLists()
        Dim sd = NewSystemData(SystemDataSet())

        Assert.Equal(7, sd.Version(5).CompanyStateLobId)
        Assert.False(sd.Versions.AllowNew)
        Assert.Same(sd.Versions(0), sd.GetSystemDataTable("Version")(0))
    End Sub

    <Fact>
    Public Sub SystemData_LanguageLoadFillsTheLanguageLists()
        ' The language tables carry the "_fr" suffix. Build supplies whatever else LoadData asks
        ' for.
        Dim ds As New DataSet
        AddRow(ds, "State_fr", "state_id", 16, "state", "OH", "statename", "Ohio")
        AddRow(ds, "Country_fr", "country_id", 1, "countryname", "Etats-Unis")

        ' LoadData with "fr" fills the lists keyed by that language. The last assert shows the
        ' default States list stays empty.
        Dim sd = Build(ds, Function(d)
                               Dim data As New SystemData
                               data.LoadData(d, "fr")
                               Return data
                           End Function)

        Assert.Equal("Ohio", sd.States("fr").Single().StateName)
        Assert.Equal("Etats-Unis", sd.Countries("fr").Single().CountryName)
        Assert.Empty(sd.States())
    End Sub

    <Fact>
    Public Sub SystemData_MissingTableThrows()
        ' An empty DataSet fails on the first table lookup with the same message that Build
        ' matches when it adds tables.
        Dim ex = Assert.Throws(Of ApplicationException)(Function() New SystemData(New DataSet, 0, 1))
        Assert.Contains("table not found", ex.Message)
    End Sub

    <Fact>
    Public Sub SystemData_LoadsCountyWithoutSR2226Code()
        Dim ds = SystemDataSet()
        ' The empty string makes the column a String, and the next line sets it to DBNull. The
        ' loader turns that null into an empty string.
        AddRow(ds, "County", "county_id", 3, "state_id", 16, "sr2226_county_code", "")
        ds.Tables("County").Rows(0)("sr2226_county_code") = DBNull.Value

        Assert.Equal("", NewSystemData(ds).Counties.Single().SR2226CountyCode)
    End Sub

    <Fact>
    Public Sub VersionData_LoadsModifierOptionWithoutImage()
        Dim vds = EmptyTables(Function(d) New VersionData(d, 5, 0, 1))
        ' Created as a String column, then set to DBNull. The loader leaves ImageURL as Nothing
        ' for it.
        AddRow(vds, "ModifierOption", "modifieroption_id", 4, "modifiertype_id", 1, "modifiergroup_id", 1, "modifierlevel_id", 1, "image_url", "")
        vds.Tables("ModifierOption").Rows(0)("image_url") = DBNull.Value

        Assert.Null(Build(vds, Function(d) New VersionData(d, 5, 0, 1)).ModifierOptions().Single().ImageURL)
    End Sub

    <Fact>
    Public Sub DesignerRequest_LeavesListsEditable()
        ' The ProductDescription setting and the designer-request property below leave lists
        ' editable. The setting is cleared in Finally so later tests do not see it.
        ProxyTests.SetAppSetting("ProductDescription", "Composer")
        Try
            Dim ds = SystemDataSet()
            ds.ExtendedProperties(DataObjectBase.ComposerDesignerRequestKey) = True
            Dim sd = NewSystemData(ds)

            Assert.True(sd.Versions.AllowNew)
            ' Even with editable lists, the loaded rows are not marked as changed.
            Assert.False(sd.Versions(0).IsChanged)
        Finally
            ProxyTests.SetAppSetting("ProductDescription", Nothing)
        End Try
    End Sub

    <Fact>
    Public Sub SystemSettings_ComposerFindsNoSettingId()
        ProxyTests.SetAppSetting("ProductDescription", "Composer")
        Try
            ' With that setting and an empty DataSet, both id lookups return -1 rather than
            ' throwing.
            Dim settings As New Diamond.Common.StaticDataManager.SupportObjects.SystemSettingsData.SystemSettings(New DataSet)

            Assert.Equal(-1, settings.ParentSettingId("Policy", "MaxDays"))
            Assert.Equal(-1, settings.SystemSettingId("Policy", "MaxDays"))
        Finally
            ProxyTests.SetAppSetting("ProductDescription", Nothing)
        End Try
    End Sub

#End Region

#Region " Lookups "

    <Fact>
    Public Sub SystemData_LooksUpByIdAndDateWindow()
        Dim ds = SystemDataSet()
        ' On the new-business dates, 6/1/2020 is inside the window. 1/1/2021 equals the expiration
        ' date and the assert shows it is excluded.
        AddRow(ds, "TierLevel", "tierlevel_id", 1, "companystatelob_id", 7, "new_effective_date", #1/1/2020#, "new_expiration_date", #1/1/2021#,
               "ren_effective_date", #1/1/2020#, "ren_expiration_date", #1/1/2021#)
        ' The asserts show that GetPackagePartType(7) returns 20 by its own company-state-LOB, and
        ' 21 because its parent is 20. PackagePartTypes(8) returns 21 and 22 by company-state-LOB
        ' alone.
        AddRow(ds, "PackagePartType", "packageparttype_id", 20, "companystatelob_id", 7, "parent_packageparttype_id", 0)
        AddRow(ds, "PackagePartType", "packageparttype_id", 21, "companystatelob_id", 8, "parent_packageparttype_id", 20)
        AddRow(ds, "PackagePartType", "packageparttype_id", 22, "companystatelob_id", 8, "parent_packageparttype_id", 0)
        ' Claim form level 3 and the new-business window make this the single form version found
        ' for a new policy on 6/1/2020.
        AddRow(ds, "FormVersion", "formversion_id", 30, "companystatelob_id", 7, "claimformlevel_id", 3, "new_effective_date", #1/1/2020#,
               "new_expiration_date", #1/1/2021#)
        Dim sd = NewSystemData(ds)

        Assert.Null(sd.Version(6))
        Assert.Equal(1, sd.TierLevelsFilteredByNewDate(7, #6/1/2020#).Count)
        Assert.Equal(0, sd.TierLevelsFilteredByNewDate(7, #1/1/2021#).Count)
        Assert.Equal({20, 21}, sd.GetPackagePartType(7).Select(Function(p) p.PackagePartTypeId).OrderBy(Function(i) i).ToArray())
        Assert.Equal({21, 22}, sd.PackagePartTypes(8).Select(Function(p) p.PackagePartTypeId).OrderBy(Function(i) i).ToArray())
        Assert.Equal(30, sd.FormVersion(Diamond.Common.Enums.TransType.NewPolicy, 7, #6/1/2020#).Single().FormVersionId)
    End Sub

    <Fact>
    Public Sub UIConfig_WildcardCompanyStateLobMatches()
        Dim ds = EmptyTables(Function(d) New UIConfigData(d, 1))
        ' Override 1 uses company-state-LOB 0, which the lookup for 7 accepts. Override 2, for 8,
        ' is not returned.
        AddRow(ds, "UIConfigCSLPackageTypeOverride", "uiconfigcslpackagetypeoverride_id", 1, "companystatelob_id", 0, "uiconfigobjecttype_id", 4,
               "start_date", #1/1/2020#, "end_date", #12/31/2020#)
        AddRow(ds, "UIConfigCSLPackageTypeOverride", "uiconfigcslpackagetypeoverride_id", 2, "companystatelob_id", 8, "uiconfigobjecttype_id", 4,
               "start_date", #1/1/2020#, "end_date", #12/31/2020#)
        Dim ui = Build(ds, Function(d) New UIConfigData(d, 1))

        Dim found = ui.UIConfigCSLPackageTypeOverridesFilteredByCSLObjectDate(7, 4, #6/1/2020#)

        Assert.Equal({1}, found.Select(Function(x) x.UIConfigCSLPackageTypeOverrideId).ToArray())
    End Sub

    <Fact>
    Public Sub SubmitData_ListsStatesAndLobsOfACompany()
        Dim ds = EmptyTables(Function(d) New SubmitData(d, 1))
        AddRow(ds, "State", "state_id", 16, "state", "OH")
        AddRow(ds, "State", "state_id", 17, "state", "IN")
        ' Only state 16 has an active CompanyState row for company 1, and only lob 2 has a
        ' CompanyStateLob row for company 1 in state 16. That makes 17 and lob 3 the rows that
        ' must be left out.
        AddRow(ds, "CompanyState", "companystate_id", 1, "company_id", 1, "state_id", 16, "active", True)
        AddRow(ds, "Lob", "lob_id", 2, "lobname", "Auto")
        AddRow(ds, "Lob", "lob_id", 3, "lobname", "Home")
        AddRow(ds, "CompanyStateLob", "companystatelob_id", 7, "company_id", 1, "state_id", 16, "lob_id", 2)
        Dim submit = Build(ds, Function(d) New SubmitData(d, 1))

        Assert.Equal({16}, submit.States(1).Select(Function(x) x.StateId).ToArray())
        Assert.Equal({2}, submit.Lobs(1, 16).Select(Function(x) x.LobId).ToArray())
    End Sub

    <Fact>
    Public Sub SystemSettings_ReadsTypedValuesWithDefaults()
        Dim ds As New DataSet
        ' The value is stored as the string "30" and read back as the integer 30. The missing
        ' MinDays name returns the given default 5.
        AddRow(ds, "Settings", "parent_path", "Policy", "value_name", "MaxDays", "value_data", "30")
        Dim data = Build(ds, Function(d) New SystemSettingsData(d))

        Assert.Equal(30, data.Settings.SystemSettingInteger("Policy", "MaxDays"))
        Assert.Equal(5, data.Settings.SystemSettingInteger("Policy", "MinDays", 5))
    End Sub

    <Fact>
    Public Sub VersionData_ListsFarmStructureTypesOfABuildingCategory()
        Dim vds = EmptyTables(Function(d) New VersionData(d, 5, 0, 1))
        ' Short values make the column Int16, and the lookup is called with 3S to match.
        AddRow(vds, "FarmStructureType", "farmstructuretype_id", 1, "farmbarnbuildingcategory_id", 2S)
        AddRow(vds, "FarmStructureType", "farmstructuretype_id", 2, "farmbarnbuildingcategory_id", 3S)
        Dim vd = Build(vds, Function(d) New VersionData(d, 5, 0, 1))

        Assert.Equal({2}, vd.FarmStructureTypes(3S).Select(Function(f) f.FarmStructureTypeId).ToArray())
    End Sub

    ''' <summary>
    ''' Sets the inherited protected fields directly, giving a required field with data type id 3
    ''' without loading any row.
    ''' </summary>
    Private NotInheritable Class RequiredIntegerField
        Inherits SDO.SystemData.SearchTypeFieldConfiguration
        Public Sub New()
            m_DataTypeId = 3
            m_IsRequired = True
        End Sub
    End Class

    <Fact>
    Public Sub SearchField_BlankRequiredIntegerIsReported()
        Dim validation As New Diamond.Common.Objects.DiamondValidation

        ' A blank value evaluates as Invalid and also adds an item to the validation object.
        Assert.Equal(SDO.SystemData.SearchTypeFieldConfiguration.EvaluationResult.Invalid, New RequiredIntegerField().Evaluate("", validation))
        Assert.True(validation.HasAnyItems())
    End Sub

#End Region

#Region " Configuration filter "

    <Fact>
    Public Sub CoverageCodes_DropsCodesExcludedForThePolicy()
        ' On 6/1/2020 the policy is inside the exclusion window, so code 11 is dropped. With no
        ' configuration no exclusion applies.
        Dim vd = CoverageVersionData()

        Assert.Equal({10}, CodeIds(vd.CoverageCodes(False, PolicyConfiguration(#6/1/2020#))))
        Assert.Equal({10, 11}, CodeIds(vd.CoverageCodes(False, Nothing)))
    End Sub

    <Fact>
    Public Sub Exclusion_EndDateIsOutsideTheWindow()
        Dim vd = CoverageVersionData()

        Assert.Equal({10}, CodeIds(vd.CoverageCodes(False, PolicyConfiguration(#1/1/2020#))))
        ' An effective date equal to the end date is outside the window, so both codes stay.
        Assert.Equal({10, 11}, CodeIds(vd.CoverageCodes(False, PolicyConfiguration(#1/1/2021#))))
    End Sub

    <Fact>
    Public Sub Exclusion_AppliesOnlyWhenItsConditionsHold()
        Dim vd = CoverageVersionData()
        ' The exclusion now also needs user category 4.
        Dim detailTable = vd.SystemData.StaticDataConfigurationTypeExclusionVersionDetails
        Dim detail As New SDO.SystemData.StaticDataConfigurationTypeExclusionVersionDetail With {
            .StaticDataConfigurationTypeExclusionVersionId = 1,
            .FieldAliasId = CInt(Diamond.Common.Enums.FieldAlias.UserCategoryId),
            .FieldValue = "4",
            .StaticDataConfigurationComparisonTypeId = CInt(Diamond.Common.Enums.StaticDataConfigurationComparisonType.EqualTo)}
        ' The loaded list refuses new items, so AllowNew is switched on before the detail is added
        ' by hand.
        detailTable.AllowNew = True
        detailTable.Add(detail)

        ' UserCategoryId reads -1 here, so the condition fails and nothing is excluded.
        Assert.Equal({10, 11}, CodeIds(vd.CoverageCodes(False, PolicyConfiguration(#6/1/2020#))))
    End Sub

    <Fact>
    Public Sub EditMode_HidesCodeRestrictedForTheUserType()
        ' Version 100 belongs to code 10. With edit mode True, the user-type row hides code 10;
        ' with False, both codes show.
        Dim vd = CoverageVersionData(userTypeRestrictedCodeVersion:=100)

        Assert.Equal({11}, CodeIds(vd.CoverageCodes(True, Nothing)))
        Assert.Equal({10, 11}, CodeIds(vd.CoverageCodes(False, Nothing)))
    End Sub

#End Region

#Region " Resolver "

    <Fact>
    Public Sub Resolver_AddsLookupValuesToPolicyXml()
        Dim ds = SystemDataSet()
        AddRow(ds, "State", "state_id", 16, "state", "OH", "statename", "Ohio")
        Dim sd = NewSystemData(ds)
        Dim item As New LookupItem With {.ManagerType = ManagerType.System, .XMLFieldName = "StateId",
                                         .StaticDataCollectionName = "States", .FieldName = "StateId"}
        item.Subitems.Add(New LookupSubItem("StateName", "StateDescription"))
        Dim config As New ResolverConfig
        ' An empty NotAssigned list is given alongside the System items.
        config.LookupItems(ManagerType.NotAssigned) = New List(Of LookupItem)
        config.LookupItems(ManagerType.System) = New List(Of LookupItem) From {item}
        Dim doc = XDocument.Parse("<Image xmlns=""" & Ns & """><StateId>16</StateId><Location><StateId>99</StateId></Location></Image>")

        Dim resolved = New StaticDataResolver().Resolve(doc, config, sd, Nothing)

        ' Descendants come back in document order: the root's StateId first, then the one under
        ' Location.
        Dim stateIds = resolved.Descendants(XName.Get("StateId", Ns)).ToList()
        Assert.Equal("Ohio", CStr(stateIds(0).Attribute("StateDescription")))
        ' State 99 matches no row in States, so no attribute is added to that element.
        Assert.Null(stateIds(1).Attribute("StateDescription"))
    End Sub

    <Fact>
    Public Sub Resolver_TwoItemsOfAListThatLoadsNothingAreSkipped()
        Dim ds = SystemDataSet()
        AddRow(ds, "State", "state_id", 16, "state", "OH", "statename", "Ohio")
        Dim state As New LookupItem With {.ManagerType = ManagerType.System, .XMLFieldName = "StateId",
                                          .StaticDataCollectionName = "States", .FieldName = "StateId"}
        state.Subitems.Add(New LookupSubItem("StateName", "StateDescription"))
        ' Two fields name one list that the system data does not hold.
        Dim config As New ResolverConfig
        config.LookupItems(ManagerType.NotAssigned) = New List(Of LookupItem)
        ' SystemData has no Agencies list. Both items naming it are skipped, and the State item
        ' after them still resolves.
        config.LookupItems(ManagerType.System) = New List(Of LookupItem) From {
            New LookupItem With {.ManagerType = ManagerType.System, .XMLFieldName = "AgencyId", .StaticDataCollectionName = "Agencies", .FieldName = "AgencyId"},
            New LookupItem With {.ManagerType = ManagerType.System, .XMLFieldName = "ProducerId", .StaticDataCollectionName = "Agencies", .FieldName = "ProducerId"},
            state}
        Dim doc = XDocument.Parse("<Image xmlns=""" & Ns & """><AgencyId>1</AgencyId><StateId>16</StateId></Image>")

        Dim resolved = New StaticDataResolver().Resolve(doc, config, NewSystemData(ds), Nothing)

        Assert.Equal("Ohio", CStr(resolved.Root.Element(XName.Get("StateId", Ns)).Attribute("StateDescription")))
    End Sub

#End Region

#Region " Resolver support "

    <Fact>
    Public Sub Resolver_NamesUserAndAdjusterThroughTheServicesSupport()
        ' Services run in process. A password login for "resolver.user" yields the token whose
        ' user id is written into AddedUsersId.
        ProxyTests.UseServicesInProcess()
        Dim token = New Diamond.Common.Services.Proxies.LoginServiceProxy().GetDiamTokenForUsernamePassword(ProxyTests.PasswordLogin("resolver.user")).ResponseData.DiamondSecurityToken
        ' The session keeps the signed-on tokens; the in-process stand-in checks no signature.
        Diamond.Common.Services.Proxies.ProxyBase.SetDiamondTokens(token, "session")
        ' The Finally block clears the session tokens, so later tests run without a signed-on
        ' user.
        Try
            Dim item As New LookupItem With {.ManagerType = ManagerType.NotAssigned, .NonstaticCategoryId = NonstaticCategory.DiamondUser, .XMLFieldName = "AddedUsersId"}
            item.Subitems.Add(New LookupSubItem("LoginName", "AddedUserLogin"))
            Dim adjuster As New LookupItem With {.ManagerType = ManagerType.NotAssigned, .NonstaticCategoryId = NonstaticCategory.ClaimPersonnel, .XMLFieldName = "AdjusterId"}
            adjuster.Subitems.Add(New LookupSubItem("DisplayName", "AdjusterName"))
            Dim config As New ResolverConfig
            config.LookupItems(ManagerType.NotAssigned) = New List(Of LookupItem) From {item, adjuster}
            config.LookupItems(ManagerType.System) = New List(Of LookupItem)
            Dim doc = XDocument.Parse("<Image xmlns=""" & Ns & """><AddedUsersId>" & token.DiamUserId & "</AddedUsersId><AdjusterId>4</AdjusterId></Image>")

            Dim resolved = New StaticDataResolver().Resolve(doc, config, NewSystemData(SystemDataSet()), Nothing)

            Assert.Equal("resolver.user", CStr(resolved.Root.Element(XName.Get("AddedUsersId", Ns)).Attribute("AddedUserLogin")))
            ' ClaimPersonnel id 4 is resolved through the services support into the text "Adjuster
            ' 4".
            Assert.Equal("Adjuster 4", CStr(resolved.Root.Element(XName.Get("AdjusterId", Ns)).Attribute("AdjusterName")))
        Finally
            Diamond.Common.Services.Proxies.ProxyBase.SetDiamondTokens(Nothing, Nothing)
        End Try
    End Sub

#End Region

#Region " Stores and purge "

    ''' <summary>
    ''' Exposes the protected RetrieveTable so the test can call it.
    ''' </summary>
    Private NotInheritable Class TableStore
        Inherits DataTableStoreBase
        Public Sub New(cacheManagerName As String, dataCacheKey As String)
            MyBase.New(cacheManagerName, dataCacheKey)
        End Sub
        Public Function Table(name As String) As DataTable
            Return RetrieveTable(name)
        End Function
    End Class

    <Fact>
    Public Sub DataTableStore_ReadsTablesOfTheCachedDataSet()
        Dim ds As New DataSet
        ds.Tables.Add("Lob")
        ' The DataSet is stored in a named cache manager under a key. The store is built with the
        ' same name and key so it reads that entry.
        Microsoft.Practices.EnterpriseLibrary.Caching.CacheFactory.GetCacheManager("StaticDataTests").Add("SystemDataSet", ds)
        Dim store As New TableStore("StaticDataTests", "SystemDataSet")

        Assert.Same(ds.Tables("Lob"), store.Table("Lob"))
        ' A table missing from the cached DataSet makes RetrieveTable throw.
        Assert.Throws(Of Exception)(Function() store.Table("State"))
    End Sub

    <Fact>
    Public Sub UserData_KeepsSettingsInItsCache()
        Dim settings As New Diamond.Common.Objects.UserSettings With {.MaxSearchCount = 25}
        Dim writer As New UserData("StaticDataTestsUsers")
        writer.Settings = settings

        ' A second UserData with the same cache name returns the same Settings object, so the
        ' settings live in the shared cache and not in the instance.
        Assert.Same(settings, New UserData("StaticDataTestsUsers").Settings)
    End Sub

    <Fact>
    Public Sub Purge_RemovesVersionDataIdleSinceTheThreshold()
        Dim idle As New VersionData
        Dim recent As New VersionData
        ' idle keeps the last-access time of a new instance, and recent is set an hour ahead of
        ' now. The assert shows only idle is removed from the collection.
        recent.LastDateTimeAccessed = Date.UtcNow.AddHours(1)
        Dim items As New Diamond.Common.Objects.InsCollection(Of VersionData) From {idle, recent}

        Diamond.Common.StaticDataManager.Utility.PurgeExpiredVersionData(items, True)

        Assert.Equal({recent}, items.ToArray())
    End Sub

#End Region

End Class
