' Provides extension methods that make common date, string, ADO.NET data, enum, tuple and
' collection operations tolerate missing input and return fixed fallbacks. The fallback differs by
' method: some give zero, False, an empty string or an empty array, others give Nothing, so
' callers must check which one applies. Several helpers chain together. The DataSet helpers build
' on SafeTableCount, HasRows and TableExistsAndHasData, GetRows goes through GetTable, the
' DisplayElapsedTime and GetDescription overloads funnel into their fullest overload, and
' GetEveryItemAtPosition combines GetValue with ConvertToTypedList. Index renames a DataSet's
' tables from the lookup rows in its first table, which is what lets the name-based table helpers
' find them afterward. The only module-level state is a case-insensitive dictionary and its lock
' object, shared by every caller in the process.
Option Strict On
Option Explicit On

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Services.Messages.EventMessages
Imports System.ComponentModel
Imports System.Data.SqlClient
Imports System.Globalization
Imports System.IO
Imports System.Reflection
Imports System.Text
Imports System.Web
Imports System.Xml
Imports System.Xml.Serialization
Imports System.Xml.Schema
Imports System.Runtime.CompilerServices

Partial Public Module Extensions

#Region "Private Attributes"

    'Why is this a string ? Since these are string values and a string enumeration dictonary cannot be created.
    Private m_ConfigurableControls As New Dictionary(Of String, Boolean)(StringComparer.OrdinalIgnoreCase)
    ''' <summary>
    ''' Lock object for the case-insensitive m_ConfigurableControls dictionary above. Both are
    ''' module-level, so a single instance of each is shared process-wide, and keys differing only
    ''' in case map to one entry.
    ''' </summary>
    Private m_ConfigurableControls_SyncLock As New Object

#End Region

#Region "Public Methods"

    ''' <summary>
    ''' Translates the In() method in VB for C#
    ''' </summary>
    ''' <typeparam name="T"></typeparam>
    ''' <param name="testObj"></param>
    ''' <param name="comparisonObjs"></param>
    ''' <returns></returns>
    <Extension()>
    Public Function [In](Of T)(ByVal testObj As T, ByVal ParamArray comparisonObjs() As T) As Boolean
        ' Starts False and ORs in one Object.Equals result per candidate, leaving the loop at the
        ' first match. For 3.In(1, 2, 3) the third comparison sets the result to True. A Nothing
        ' array returns False without comparing.
        Dim ResultOfBoolean As Boolean = False
        If Not comparisonObjs Is Nothing Then
            For Each ComparisobItem As T In comparisonObjs
                ' Object.Equals treats two Nothing values as equal, so a Nothing testObj matches a
                ' Nothing candidate. Matches, further down, instead rejects a Nothing instance
                ' outright.
                ResultOfBoolean = (ResultOfBoolean OrElse Object.Equals(testObj, ComparisobItem))
                If ResultOfBoolean Then
                    Exit For
                End If
            Next
        End If
        Return ResultOfBoolean
    End Function

    ''' <summary>
    ''' Expedites date operations
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function IsFirstDayOfMonth(ByVal value As Date) As Boolean
        Return value.Day = 1
    End Function

    ''' <summary>
    ''' Expedites date operations
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function IsLastDayOfMonth(ByVal value As Date) As Boolean
        ' Only the date part of value is compared, so a value on the month's last day returns True
        ' at any time of day. DaysInMonth accounts for leap years when building the last day.
        Return New Date(value.Year, value.Month, Date.DaysInMonth(value.Year, value.Month)) = value.Date
    End Function

    ''' <summary>
    ''' The returned date is always at midnight, since it is built from year, month and day alone;
    ''' any time of day in value is dropped.
    ''' </summary>
    <Extension()>
    Public Function GetLastDayOfMonth(value As Date) As Date
        Return New Date(value.Year, value.Month, Date.DaysInMonth(value.Year, value.Month))
    End Function

    ''' <summary>
    ''' Expedites date operations
    ''' </summary>
    ''' <param name="value"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function IsLastDayOfQuarter(ByVal value As Date) As Boolean
        Dim result As Boolean = False
        ' Only months 3, 6, 9 and 12 end a calendar quarter. Every other month returns False
        ' without checking the day.
        Select Case value.Month
            Case 3, 6, 9, 12
                result = value.IsLastDayOfMonth()
        End Select
        Return result
    End Function

    <Extension()>
    Public Function IsValid(d As Date) As Boolean
        Return InsDateTime.IsValid(d)
    End Function

    ''' <summary>
    ''' Rebuilding from year, month and day gives midnight, and the resulting Date has an
    ''' unspecified Kind whatever the Kind of d was.
    ''' </summary>
    <Extension()>
    Public Function RemoveTime(d As Date) As Date
        Return New Date(d.Year, d.Month, d.Day)
    End Function

    ''' <summary>
    ''' Strips the time by round-tripping through the wrapped DateTime and the Date overload above,
    ''' then wraps the result in a new InsDateTime.
    ''' </summary>
    <Extension()>
    Public Function RemoveTime(d As InsDateTime) As InsDateTime
        Return New InsDateTime(d.DateTime.RemoveTime)
    End Function

    ''' <summary>
    ''' Returns a default minimum date if the instance is the default min date value.
    ''' </summary>
    ''' <param name="instance"></param>
    ''' <returns></returns>
    <Extension()>
    Public Function SafeValue(instance As Date) As String
        ' Only the exact Date.MinValue is substituted. Any other value, including one with a time
        ' of day, is formatted normally.
        If instance = Date.MinValue Then
            'Use the most widely supported date for the minimum value
            'Otherwise a raiser's edge error could occur
            Return "01/01/1800"
        Else
            ' ToShortDateString follows the current culture, while the substitute above is fixed
            ' month/day/year text, so the two branches can differ in format under non-US cultures.
            Return instance.ToShortDateString
        End If
    End Function

    ''' <summary>
    ''' Returns a default minimum date if the instance is the default min date value.
    ''' </summary>
    ''' <param name="instance"></param>
    ''' <returns></returns>
    <Extension()>
    Public Function SafeOrDefaultValue(instance As Date) As Date
        ' Same substitution as the String overload, but it returns a Date, so no culture
        ' formatting is involved.
        If instance = Date.MinValue Then
            'Use the most widely supported date for the minimum value
            'Otherwise a raiser's edge error could occur
            Return New Date(1800, 1, 1)
        Else
            Return instance
        End If
    End Function

    ''' <summary>
    ''' Unwraps the InsDateTime and defers to the Date overloads, which include milliseconds by
    ''' default.
    ''' </summary>
    <Extension()>
    Public Function DisplayElapsedTime(startTime As InsDateTime, endTime As Date) As String
        Return startTime.DateTime.DisplayElapsedTime(endTime)
    End Function

    <Extension()>
    Public Function DisplayElapsedTime(startTime As InsDateTime, endTime As InsDateTime) As String
        Return startTime.DateTime.DisplayElapsedTime(endTime.DateTime)
    End Function

    ''' <summary>
    ''' Defaults to showing milliseconds; call the three-argument overload with False to get h:mm:ss
    ''' only.
    ''' </summary>
    <Extension()>
    Public Function DisplayElapsedTime(startTime As Date, endTime As Date) As String
        Return startTime.DisplayElapsedTime(endTime, True)
    End Function

    <Extension()>
    Public Function DisplayElapsedTime(startTime As Date, endTime As Date, includeMilliseconds As Boolean) As String
        ' The span is endTime minus startTime, so an end earlier than the start gives negative
        ' components.
        Dim timeDiff As TimeSpan = endTime.Subtract(startTime)

        ' TimeSpan.Hours holds only the hours within a day, so whole days are not shown: a span of
        ' 25 h 3 m 4 s prints as 1:03:04. For 1 h 2 m 3 s 45 ms the result is "1:02:03:045", or
        ' "1:02:03" without milliseconds. Hours are not padded, but minutes and seconds are padded
        ' to two digits and milliseconds to three.
        Return String.Format("{0}:{1}:{2}{3}",
                             timeDiff.Hours,
                             timeDiff.Minutes.ToString.PadLeft(2, "0"c),
                             timeDiff.Seconds.ToString.PadLeft(2, "0"c),
                             If(includeMilliseconds, String.Format(":{0}", timeDiff.Milliseconds.ToString.PadLeft(3, "0"c)), Nothing))
    End Function

    <Extension()>
    Public Function SafeLength(s As String) As Integer
        ' Measures the trimmed text, so "  ab " gives 2, and Nothing, empty or whitespace-only
        ' input gives 0.
        Dim length As Integer
        If Not String.IsNullOrEmpty(s) Then
            length = s.Trim.Length
        End If
        Return length
    End Function

    <Extension()>
    Public Function SafeValue(ByVal instance As String) As String
        If instance IsNot Nothing Then
            Return instance
        Else
            Return String.Empty
        End If
    End Function

    ''' <summary>
    ''' Returns at the first matching prefix, and an empty prefix list gives False. A Nothing s
    ''' throws once the first prefix is tested. The comparison is culture-sensitive unless
    ''' comparisonType says otherwise.
    ''' </summary>
    <Extension()>
    Public Function StartsWithAnyOf(s As String, prefixes As IEnumerable(Of String), Optional comparisonType As StringComparison = StringComparison.CurrentCulture) As Boolean
        Dim returnValue As Boolean = False
        For Each i As String In prefixes
            If s.StartsWith(i, comparisonType) Then
                returnValue = True
                Exit For
            End If
        Next
        Return returnValue
    End Function

    <Extension()>
    Public Function SkipWhiteSpace(s As String, startIndex As Integer) As Integer
        ' Moves forward past whitespace but never beyond the last index. A startIndex that is
        ' negative, or at or past the last index, is returned unchanged.
        Dim maxLength As Integer = s.Length - 1
        If startIndex >= 0 AndAlso startIndex < maxLength Then
            ' Because the loop also stops at the last index, the result can still point at
            ' whitespace. For "a   " with startIndex 1 the index advances to 3, and s(3) is a
            ' space.
            Do While Char.IsWhiteSpace(s(startIndex)) AndAlso startIndex < maxLength
                startIndex += 1
            Loop
        End If
        Return startIndex
    End Function

    <Extension()>
    Public Function Indent(s As String, Optional numberOfIndents As Integer = 1) As String
        ' numberOfIndents of 0 or less leaves indents empty, so the string comes back unchanged.
        Dim indents As String = ""
        For i As Integer = 0 To numberOfIndents - 1
            indents += vbTab
        Next

        ' Only Environment.NewLine sequences gain the indent. A lone line feed is not matched
        ' where NewLine is carriage return plus line feed.
        Dim returnValue As String = s.Replace(Environment.NewLine, Environment.NewLine & indents)
        ' The first line has no preceding newline, so it is indented here. For "a" + NewLine + "b"
        ' with one indent the result is a tab, "a", NewLine, a tab, "b". Text that starts with a
        ' newline has an empty first line, and the replacement above has already indented what
        ' follows it.
        If Not returnValue.StartsWith(Environment.NewLine) Then
            returnValue = indents & returnValue
        End If

        Return returnValue
    End Function

    <Extension()>
    Public Function ToCamelCase(s As String) As String
        ' The input is lowercased and title-cased first, then the spaces are removed: "CUSTOMER
        ' ID" becomes "Customer Id" and then "CustomerId".
        Return s.ToTitleCase.Replace(" ", "")
    End Function

    <Extension()>
    Public Function ToTitleCase(s As String) As String
        ' Lowercasing first matters because TextInfo.ToTitleCase leaves all-uppercase words as
        ' they are. Underscores are replaced with spaces only after title-casing.
        Return CultureInfo.CurrentCulture.TextInfo.ToTitleCase(s.Trim.ToLowerInvariant).Replace("_", " ")
    End Function

    <Extension()>
    Public Function CellEquals(Of T)(row As DataRow, columnName As String, comparee As T) As Boolean
        Dim returnValue As Boolean = False
        If row IsNot Nothing AndAlso row.HasColumn(columnName) Then
            ' The cell must already be of type T, so a DBNull cell or an Int64 cell compared as
            ' Integer returns False instead of throwing. Equals on the boxed cell then needs an
            ' equal value of that same type.
            If TypeOf row(columnName) Is T Then
                returnValue = row(columnName).Equals(comparee)
            End If
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function HasColumn(row As DataRow, columnName As String) As Boolean
        ' Null-safe for both the row and a row whose Table is Nothing, so CellEquals can rely on
        ' it alone.
        Return row IsNot Nothing AndAlso row.Table IsNot Nothing AndAlso row.Table.Columns.Contains(columnName)
    End Function

    ''' <summary>
    ''' Unlike HasColumn, this is not null-safe: a Nothing row or a detached row with no Table
    ''' throws.
    ''' </summary>
    <Extension()>
    Public Function GetTableName(row As DataRow) As String
        Return row.Table.TableName
    End Function

    <Extension()>
    Public Function SafeRowCount(dt As DataTable) As Integer
        If dt Is Nothing Then
            Return 0
        Else
            Return dt.Rows.Count
        End If
    End Function

    <Extension()>
    Public Function SafeColumnCount(dt As DataTable) As Integer
        If dt Is Nothing Then
            Return 0
        Else
            Return dt.Columns.Count
        End If
    End Function

    ''' <summary>
    ''' Clones the DataTable to an XML string.
    ''' </summary>
    ''' <param name="table">DataTable to be cloned</param>
    ''' <returns>An XML string</returns>
    <Extension()>
    Public Function ToXML(table As DataTable) As String
        Dim returnValue As String = ""
        ' XmlSerializer cannot serialize a DataTable with no name. A blank name is therefore set
        ' to "Table" on the caller's own object, and the table stays renamed after the call.
        If String.IsNullOrWhiteSpace(table.TableName) Then table.TableName = "Table"
        Using ms As New MemoryStream
            Using sw As New StreamWriter(ms)
                Dim xs As New XmlSerializer(GetType(DataTable))

                xs.Serialize(sw, table)
                ' StreamWriter over a stream writes UTF-8 without a byte-order mark, so decoding
                ' the buffer as UTF8 yields no leading marker character.
                returnValue = Encoding.UTF8.GetString(ms.ToArray())
            End Using
            ms.Dispose()
        End Using
        Return returnValue
    End Function

    ''' <summary>
    ''' A Nothing table counts as having no rows, which TableExistsAndHasData relies on.
    ''' </summary>
    <Extension()>
    Public Function HasRows(table As DataTable) As Boolean
        Dim returnValue As Boolean = False
        If table IsNot Nothing Then
            returnValue = table.Rows.Count > 0
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function RowUpperBound(table As DataTable) As Integer
        ' A Nothing table gives 0, the same as a one-row table, while an empty table gives -1.
        ' Pair this with HasRows when those cases must be told apart.
        Dim returnValue As Integer = 0
        If table IsNot Nothing Then
            returnValue = table.Rows.Count - 1
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function HasTables(setOfData As DataSet) As Boolean
        Dim returnValue As Boolean = False
        If setOfData IsNot Nothing Then
            returnValue = setOfData.Tables.Count > 0
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function TableUpperBound(setOfData As DataSet) As Integer
        ' Same convention as RowUpperBound: Nothing gives 0 and an empty set gives -1.
        Dim returnValue As Integer = 0
        If setOfData IsNot Nothing Then
            returnValue = setOfData.Tables.Count - 1
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function RowUpperBound(setOfData As DataSet, index As Integer) As Integer
        Dim returnValue As Integer = 0
        ' SafeTableCount absorbs a Nothing set, so a missing set or an index at or past the table
        ' count returns 0 instead of throwing.
        If setOfData.SafeTableCount > index Then
            returnValue = setOfData.Tables(index).RowUpperBound
        End If
        Return returnValue
    End Function

    ''' <summary>
    ''' Clones the DataSet (schema and data) to an XML string.
    ''' </summary>
    ''' <param name="setOfData">A DataSet to be cloned</param>
    ''' <returns>An XML string</returns>
    <Extension()>
    Public Function ToXML(setOfData As DataSet) As String
        Dim returnValue As String = ""
        ' As with the DataTable overload, a blank DataSetName is filled in on the caller's object
        ' before serializing, and the new name stays.
        If String.IsNullOrWhiteSpace(setOfData.DataSetName) Then setOfData.DataSetName = "SerializedSet"
        Using ms As New MemoryStream
            Using sw As New StreamWriter(ms)
                Dim xs As New XmlSerializer(GetType(DataSet))

                xs.Serialize(sw, setOfData)
                returnValue = Encoding.UTF8.GetString(ms.ToArray())
            End Using
            ms.Dispose()
        End Using
        Return returnValue
    End Function

    <Extension()>
    Public Function TableExistsAndHasData(setOfData As DataSet, index As Integer) As Boolean
        ' AndAlso stops before Tables(index) is read when index is past the end, so an
        ' out-of-range index gives False. A Nothing set throws.
        Return setOfData.Tables.Count > index AndAlso setOfData.Tables(index).HasRows
    End Function

    <Extension()>
    Public Function TableExistsAndHasData(setOfData As DataSet, tableName As String) As Boolean
        ' Looks the table up by name, which after Index are the dscr values from the lookup table.
        Return setOfData.Tables.Contains(tableName) AndAlso setOfData.Tables(tableName).HasRows
    End Function

    <Extension()>
    Public Function SafeTableCount(setOfData As DataSet) As Integer
        Dim returnValue As Integer = 0
        If setOfData IsNot Nothing Then
            returnValue = setOfData.Tables.Count
        End If
        Return returnValue
    End Function

    ''' <summary>
    ''' Returns true when each table in the container dataset satisfies the <c>RowCount > 0</c> condition.
    ''' </summary>
    ''' <param name="setOfData">A DataSet to evaluate.</param>
    ''' <param name="indices">An array of table indicies to evaluate.</param>
    ''' <returns>Boolean</returns>
    <Extension()>
    Public Function EachTableHasData(setOfData As DataSet, ParamArray indices() As Integer) As Boolean
        ' An empty index list gives False rather than True. Checking the largest index against the
        ' table count first means any out-of-range index fails the whole call: with 2 tables,
        ' indices (0, 2) give Max 2, 2 > 2 is False, and the result is False before any table is
        ' read.
        Dim returnValue As Boolean = (indices.Count > 0 AndAlso setOfData.SafeTableCount > indices.Max)
        If returnValue Then
            For Each i As Integer In indices
                ' Once one table fails, AndAlso skips the remaining lookups, though the loop still
                ' runs to the end.
                returnValue = (returnValue AndAlso setOfData.TableExistsAndHasData(i))
            Next
        End If
        Return returnValue
    End Function

    ''' <summary>
    ''' Returns true when each table in the container dataset satisfies the <c>RowCount > 0</c> condition.
    ''' </summary>
    ''' <param name="setOfData">A DataSet to evaluate.</param>
    ''' <param name="tableNames">An array of table names to evaluate.</param>
    ''' <returns>Boolean</returns>
    <Extension()>
    Public Function EachTableHasData(setOfData As DataSet, ParamArray tableNames() As String) As Boolean
        ' No up-front range check is needed here because the name overload of
        ' TableExistsAndHasData returns False for unknown names. An empty name list gives False.
        Dim returnValue As Boolean = (tableNames.Count > 0)
        If returnValue Then
            For Each tn As String In tableNames
                returnValue = (returnValue AndAlso setOfData.TableExistsAndHasData(tn))
            Next
        End If
        Return returnValue
    End Function

    ''' <summary>
    ''' Returns true when at least one table in the container dataset satisfies the <c>RowCount > 0</c> condition.
    ''' </summary>
    ''' <param name="setOfData">A DataSet to evaluate.</param>
    ''' <param name="indices">An array of table indicies to evaluate.</param>
    ''' <returns>Boolean</returns>
    <Extension()>
    Public Function AtLeastOneTableHasData(setOfData As DataSet, ParamArray indices() As Integer) As Boolean
        ' An empty list gives False. After the first table with rows, OrElse skips further lookups
        ' while the loop finishes.
        Dim returnValue As Boolean = False
        For Each i As Integer In indices
            returnValue = (returnValue OrElse setOfData.TableExistsAndHasData(i))
        Next
        Return returnValue
    End Function

    ''' <summary>
    ''' Returns true when at least one table in the container dataset satisfies the <c>RowCount > 0</c> condition.
    ''' </summary>
    ''' <param name="setOfData">A DataSet to evaluate.</param>
    ''' <param name="tableNames">An array of table Names to evaluate.</param>
    ''' <returns>Boolean</returns>
    <Extension()>
    Public Function AtLeastOneTableHasData(setOfData As DataSet, ParamArray tableNames() As String) As Boolean
        ' Same as the index overload, but unknown names simply contribute False.
        Dim returnValue As Boolean = False
        For Each tn As String In tableNames
            returnValue = (returnValue OrElse setOfData.TableExistsAndHasData(tn))
        Next
        Return returnValue
    End Function

    ''' <summary>
    ''' Given the first table in the container dataset contains an indexer table, the indexer table will be used to rename
    ''' each matching table within the container dataset.  If a matching table is not found, an exception is thrown. The
    ''' indexer table should contain two columns:  id (int) and dscr (string)
    ''' </summary>
    ''' <param name="setOfData">A DataSet containing an indexer table at position 0.</param>
    <Extension()>
    Public Sub Index(setOfData As DataSet)
        ' Does nothing unless the first table has exactly two columns, "id" typed Int32 and
        ' "dscr". Any other shape leaves every table name unchanged and raises no error.
        If setOfData.Tables.Count > 0 Then
            With setOfData.Tables(0)
                If .SafeColumnCount = 2 AndAlso .Columns.Contains("id") AndAlso .Columns.Contains("dscr") AndAlso .Columns("id").DataType Is GetType(System.Int32) Then
                    ' The lookup table itself is named first, so after indexing it can be reached
                    ' by the name "Index".
                    .TableName = "Index"

                    Dim index As Integer
                    Dim tblName As String
                    ' Each row renames the table at position id to its dscr text. Rows (1,
                    ' "Policy") and (2, "Claims") make Tables(1) "Policy" and Tables(2) "Claims".
                    ' An id of 0 renames the lookup table itself. Table names in a DataSet must be
                    ' unique, so two rows with the same dscr make the second rename throw.
                    For Each r As DataRow In .Rows
                        index = DirectCast(r("id"), Integer)
                        tblName = r("dscr").ToString
                        setOfData.Tables(index).TableName = tblName
                    Next
                End If
            End With
        End If
    End Sub

    <Extension()>
    Public Function GetTable(setOfData As DataSet, index As Integer) As DataTable
        Dim returnValue As DataTable = Nothing
        ' Returns Nothing, not an exception, for a Nothing set or an index at or past the table
        ' count.
        If setOfData IsNot Nothing AndAlso setOfData.Tables.Count > index Then
            returnValue = setOfData.Tables(index)
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function GetTable(setOfData As DataSet, tableName As String) As DataTable
        Dim returnValue As DataTable = Nothing
        ' A missing set or an unknown name gives Nothing, matching the index overload.
        If setOfData IsNot Nothing AndAlso setOfData.Tables.Contains(tableName) Then
            returnValue = setOfData.Tables(tableName)
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function GetRows(setOfData As DataSet, index As Integer) As DataRow()
        ' Starts from an empty array, so a missing or empty table yields zero rows rather than
        ' Nothing. The array returned by Select is built when the call runs, so rows added later
        ' are not in it.
        Dim returnValue As DataRow() = New DataRow() {}
        If setOfData.TableExistsAndHasData(index) Then
            returnValue = setOfData.GetTable(index).Select
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function GetRows(setOfData As DataSet, tableName As String) As DataRow()
        Dim returnValue As DataRow() = New DataRow() {}
        If setOfData.TableExistsAndHasData(tableName) Then
            returnValue = setOfData.GetTable(tableName).Select
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Sub BuildKeyValuePairs(instance As [Enum], list As IList(Of KeyValuePair(Of Integer, String)))
        ' instance supplies only its enum type. Every defined value of that type is appended, and
        ' the list is not cleared first.
        Dim enumerationType As Type = instance.GetType()

        For Each value As [Enum] In [System].Enum.GetValues(enumerationType)
            ' Convert.ToInt32 throws OverflowException for enum values outside the Integer range.
            ' Descriptions are looked up without the browsable filter, so every member gets text.
            list.Add(New KeyValuePair(Of Integer, String)(Convert.ToInt32(value), value.GetDescription(enumerationType)))
        Next
    End Sub

    <Extension()>
    Public Function GetDescription(instance As [Enum]) As String
        Return instance.GetDescription(instance.GetType)
    End Function

    <Extension()>
    Public Function GetDescription(instance As [Enum], enumerationType As Type) As String
        Return instance.GetDescription(enumerationType, False)
    End Function

    ''' <summary>
    ''' Resolves the text in this order: undefined value, then the browsable filter, then the
    ''' DescriptionAttribute, then the member name.
    ''' </summary>
    <Extension()>
    Public Function GetDescription(instance As [Enum], enumerationType As Type, onlyReturnBrowsableValue As Boolean) As String
        Dim returnValue As String = String.Empty
        ' A value with no matching member, such as a cast integer 99 or a combined Flags value,
        ' falls back to ToString, giving "99" or a comma-separated name list.
        If System.Enum.IsDefined(enumerationType, instance) Then
            Dim valueName As String = instance.ToString
            Dim field As FieldInfo = enumerationType.GetField(valueName)

            ' With the filter on, a member marked Browsable(False) returns an empty string. With
            ' it off, the attribute is ignored.
            If Not onlyReturnBrowsableValue OrElse IsEnumMemberBrowsable(field) Then
                Dim attributes() As DescriptionAttribute = TryCast(field.GetCustomAttributes(GetType([System].ComponentModel.DescriptionAttribute), False), DescriptionAttribute())

                If attributes IsNot Nothing AndAlso attributes.Length > 0 Then
                    ' A member with Description("In force") returns "In force". Without the
                    ' attribute the member's own name is returned.
                    returnValue = attributes(0).Description
                Else
                    returnValue = valueName
                End If
            End If
        Else
            returnValue = instance.ToString
        End If
        Return returnValue
    End Function

    ''' <summary>
    ''' Exactly one BrowsableAttribute decides the result. No attribute means browsable. If reading
    ''' the attributes throws, the exception is written to Trace and the result stays False, hiding
    ''' the member.
    ''' </summary>
    Private Function IsEnumMemberBrowsable(field As FieldInfo) As Boolean
        Dim returnValue As Boolean
        Try
            Dim attributes() As BrowsableAttribute = TryCast(field.GetCustomAttributes(GetType([System].ComponentModel.BrowsableAttribute), False), BrowsableAttribute())
            If attributes IsNot Nothing AndAlso attributes.Count = 1 Then
                returnValue = attributes(0).Browsable
            Else
                returnValue = True
            End If
        Catch ex As Exception
            Trace.WriteLine(ex.ToString)
        End Try
        Return returnValue
    End Function

    <Extension()>
    Public Function GetKeys(Of T As {IObjWithUnitNum, IInsPolicyObject})(insObject As T) As InsObjectKeys
        Return New InsObjectKeys(insObject.PolicyId, insObject.PolicyImageNum, insObject.UnitNum, insObject.ParentUnitNumPropertyName, insObject.ParentUnitNumFieldName)
    End Function

    ''' <summary>
    ''' Unlike In, a Nothing instance always returns False, even when values contains Nothing. A
    ''' Nothing or empty values array also gives False.
    ''' </summary>
    <Extension()>
    Public Function Matches(Of T)(ByVal instance As T, ParamArray values() As T) As Boolean
        Dim returnValue As Boolean

        If instance IsNot Nothing AndAlso values.SafeCount > 0 Then
            For Each value As T In values
                returnValue = returnValue OrElse Object.Equals(instance, value)
                If returnValue Then Exit For
            Next
        End If

        Return returnValue
    End Function

    ''' <summary>
    ''' Count enumerates the whole sequence when it is not a collection. An empty sequence gives -1,
    ''' and Nothing throws.
    ''' </summary>
    <Extension()>
    Public Function UpperBound(Of T)(collection As IEnumerable(Of T)) As Integer
        Return collection.Count - 1
    End Function

    ''' <summary>
    ''' Returns 0 for Nothing instead of throwing. Count enumerates sequences that are not
    ''' collections, so each call on such a sequence walks it again.
    ''' </summary>
    <Extension()>
    Public Function SafeCount(Of T)(items As IEnumerable(Of T)) As Integer
        Return If(items Is Nothing, 0, items.Count)
    End Function

    <Extension()>
    Public Function ToInsCollection(Of T As IInsObject)(items As IEnumerable(Of T)) As InsCollection(Of T)
        Dim instance As New InsCollection(Of T)

        ' Items are added in enumeration order. A Nothing sequence throws.
        For Each item As T In items
            instance.Add(item)
        Next

        Return instance
    End Function

    <Extension()>
    Public Function ToCommaDelimitedString(Of T)(items As IEnumerable(Of T)) As String
        Dim instance As New StringBuilder

        For Each item As T In items
            ' A comma is added only once the builder already holds text, so leading empty items
            ' vanish without separators: {"", "b"} gives "b", while {"a", Nothing, "c"} gives
            ' "a,,c".
            If instance.Length > 0 Then instance.Append(",")
            instance.Append(item)
        Next

        Return instance.ToString
    End Function

    ''' <summary>
    ''' Returns a inxed xml string with a ", " delimiting the descriptions of non-deleted VehicleImpactInfoPoint objects.
    ''' </summary>
    ''' <param name="items"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    <Extension()>
    Public Function ToString(items As IEnumerable(Of Claims.VehicleImpactInfoPoint), config As Claims.Configuration.Vehicle.ImpactPoint, Optional prefix As String = Nothing) As String
        ' Deleted points are skipped without a separator. The ", &nbsp;" separator is an HTML
        ' non-breaking-space entity, so the result is meant for HTML output.
        If items.SafeCount > 0 Then
            Dim instance As New StringBuilder
            ' Each pass calls SafeCount and ElementAtOrDefault again, which re-walks a sequence
            ' that is not a list.
            For i As Integer = 0 To items.SafeCount - 1
                Dim point As Claims.VehicleImpactInfoPoint = items.ElementAtOrDefault(i)

                If point.StatusCodeId <> Common.Enums.StatusCode.Deleted Then
                    If instance.Length > 0 Then instance.Append(", &nbsp;")
                    ' A point whose impact point type has no configured item adds only the
                    ' separator. With no config, every point is left undescribed.
                    Dim ImpactPointItm As Claims.Configuration.Vehicle.ImpactPointItem = If(config Is Nothing, Nothing, config.Items.FirstOrDefault(Function(item) item.ImpactPointTypeId = point.ImpactPointTypeId))
                    If Not ImpactPointItm Is Nothing Then
                        instance.Append(ImpactPointItm.Description)
                    End If
                End If
            Next
            ' The prefix is added only when it has non-whitespace text. If every point is deleted,
            ' the result is the prefix alone. For three points with the middle one deleted and
            ' descriptions "Front" and "Rear", the result is "Front, &nbsp;Rear".
            Return If(prefix.SafeLength > 0, prefix & instance.ToString, instance.ToString)
        Else
            Return String.Empty
        End If
    End Function

    <Extension()>
    Public Function Find(Of T)(items As IEnumerable(Of T), searchFunction As Func(Of T, Boolean)) As T
        ' When nothing matches, the result is the default of T, such as Nothing or 0. For value
        ' types this cannot be told apart from a match equal to the default.
        Return items.Where(searchFunction).FirstOrDefault
    End Function

    <Extension()>
    Public Function MaxOrDefaultInt32(Of T)(source As IEnumerable(Of T), selector As Func(Of T, Integer?), Optional nullValue As Integer = 0) As Integer
        Dim maxValue As Integer?

        ' LINQ Max over nullable values ignores Nothing results and returns Nothing for an empty
        ' source or one where every value is Nothing. Selector values {Nothing, 3, 7} give 7,
        ' while an empty source gives nullValue.
        maxValue = source.Max(selector)
        Return If(maxValue.HasValue, maxValue.GetValueOrDefault, nullValue)
    End Function

    <Extension()>
    Public Function ConvertToTypedList(Of T)(instance As ICollection(Of Object)) As List(Of T)
        Dim returnValue As New List(Of T)

        For Each e As Object In instance
            ' Each element must already be a T, or DirectCast throws InvalidCastException. No
            ' conversion is attempted.
            returnValue.Add(DirectCast(e, T))
        Next

        Return returnValue
    End Function

    <Extension()>
    Public Function GetValue(Of T1, T2)(instance As Tuple(Of T1, T2), index As Integer) As Object
        ' Positions are zero-based, so Item1 is index 0. Any other index throws
        ' IndexOutOfRangeException. Results come back as Object, boxing value types.
        Select Case index
            Case 0
                Return instance.Item1
            Case 1
                Return instance.Item2
            Case Else
                Throw New System.IndexOutOfRangeException
        End Select
    End Function

    <Extension()>
    Public Function GetValue(Of T1, T2, T3)(instance As Tuple(Of T1, T2, T3), index As Integer) As Object
        Select Case index
            Case 0
                Return instance.Item1
            Case 1
                Return instance.Item2
            Case 2
                Return instance.Item3
            Case Else
                ' The same zero-based mapping holds for every tuple size below; the largest valid
                ' index is the tuple's item count minus one.
                Throw New System.IndexOutOfRangeException
        End Select
    End Function

    <Extension()>
    Public Function GetValue(Of T1, T2, T3, T4)(instance As Tuple(Of T1, T2, T3, T4), index As Integer) As Object
        Select Case index
            Case 0
                Return instance.Item1
            Case 1
                Return instance.Item2
            Case 2
                Return instance.Item3
            Case 3
                Return instance.Item4
            Case Else
                Throw New System.IndexOutOfRangeException
        End Select
    End Function

    <Extension()>
    Public Function GetValue(Of T1, T2, T3, T4, T5)(instance As Tuple(Of T1, T2, T3, T4, T5), index As Integer) As Object
        Select Case index
            Case 0
                Return instance.Item1
            Case 1
                Return instance.Item2
            Case 2
                Return instance.Item3
            Case 3
                Return instance.Item4
            Case 4
                Return instance.Item5
            Case Else
                Throw New System.IndexOutOfRangeException
        End Select
    End Function

    <Extension()>
    Public Function GetValue(Of T1, T2, T3, T4, T5, T6)(instance As Tuple(Of T1, T2, T3, T4, T5, T6), index As Integer) As Object
        Select Case index
            Case 0
                Return instance.Item1
            Case 1
                Return instance.Item2
            Case 2
                Return instance.Item3
            Case 3
                Return instance.Item4
            Case 4
                Return instance.Item5
            Case 5
                Return instance.Item6
            Case Else
                Throw New System.IndexOutOfRangeException
        End Select
    End Function

    <Extension()>
    Public Function GetValue(Of T1, T2, T3, T4, T5, T6, T7)(instance As Tuple(Of T1, T2, T3, T4, T5, T6, T7), index As Integer) As Object
        Select Case index
            Case 0
                Return instance.Item1
            Case 1
                Return instance.Item2
            Case 2
                Return instance.Item3
            Case 3
                Return instance.Item4
            Case 4
                Return instance.Item5
            Case 5
                Return instance.Item6
            Case 6
                Return instance.Item7
            Case Else
                Throw New System.IndexOutOfRangeException
        End Select
    End Function

    <Extension()>
    Public Function GetEveryItemAtPosition(Of T1)(instance As System.Collections.Generic.IEnumerable(Of Tuple(Of T1)), index As Integer) As List(Of T1)
        Dim returnValue As New List(Of T1)
        For Each item As Tuple(Of T1) In instance
            returnValue.Add(item.Item1)
        Next
        Return returnValue
    End Function

    <Extension()>
    Public Function GetEveryItemAtPosition(Of T1, T2, T3)(instance As System.Collections.Generic.IEnumerable(Of Tuple(Of T1, T2)), index As Integer) As List(Of T3)
        ' The last type argument is the result type and cannot be inferred, so callers name it.
        ' For pairs (1, "a") and (2, "b") at index 1 with String as the result type, the result is
        ' {"a", "b"}.
        Dim list As New List(Of Object)
        For Each item As Tuple(Of T1, T2) In instance
            ' An out-of-range index throws on the first tuple, but an empty sequence returns an
            ' empty list without checking the index.
            list.Add(GetValue(item, index))
        Next
        ' Values travel through a list of Object and are cast back by ConvertToTypedList, so a
        ' result type that does not match the item at that position throws InvalidCastException.
        Return list.ConvertToTypedList(Of T3)
    End Function

    <Extension()>
    Public Function GetEveryItemAtPosition(Of T1, T2, T3, T4)(instance As System.Collections.Generic.IEnumerable(Of Tuple(Of T1, T2, T3)), index As Integer) As List(Of T4)
        ' Same pattern as the pair overload, one tuple size larger. This pattern continues up to
        ' seven-item tuples.
        Dim list As New List(Of Object)
        For Each item As Tuple(Of T1, T2, T3) In instance
            list.Add(GetValue(item, index))
        Next
        Return list.ConvertToTypedList(Of T4)
    End Function

    <Extension()>
    Public Function GetEveryItemAtPosition(Of T1, T2, T3, T4, T5)(instance As System.Collections.Generic.IEnumerable(Of Tuple(Of T1, T2, T3, T4)), index As Integer) As List(Of T5)
        Dim list As New List(Of Object)
        For Each item As Tuple(Of T1, T2, T3, T4) In instance
            list.Add(GetValue(item, index))
        Next
        Return list.ConvertToTypedList(Of T5)
    End Function

    <Extension()>
    Public Function GetEveryItemAtPosition(Of T1, T2, T3, T4, T5, T6)(instance As System.Collections.Generic.IEnumerable(Of Tuple(Of T1, T2, T3, T4, T5)), index As Integer) As List(Of T6)
        Dim list As New List(Of Object)
        For Each item As Tuple(Of T1, T2, T3, T4, T5) In instance
            list.Add(GetValue(item, index))
        Next
        Return list.ConvertToTypedList(Of T6)
    End Function

    <Extension()>
    Public Function GetEveryItemAtPosition(Of T1, T2, T3, T4, T5, T6, T7)(instance As System.Collections.Generic.IEnumerable(Of Tuple(Of T1, T2, T3, T4, T5, T6)), index As Integer) As List(Of T7)
        Dim list As New List(Of Object)
        For Each item As Tuple(Of T1, T2, T3, T4, T5, T6) In instance
            list.Add(GetValue(item, index))
        Next
        Return list.ConvertToTypedList(Of T7)
    End Function

    <Extension()>
    Public Function GetEveryItemAtPosition(Of T1, T2, T3, T4, T5, T6, T7, T8)(instance As System.Collections.Generic.IEnumerable(Of Tuple(Of T1, T2, T3, T4, T5, T6, T7)), index As Integer) As List(Of T8)
        Dim list As New List(Of Object)
        For Each item As Tuple(Of T1, T2, T3, T4, T5, T6, T7) In instance
            list.Add(GetValue(item, index))
        Next
        Return list.ConvertToTypedList(Of T8)
    End Function

    <Extension()>
    Public Function AddNew(Of T As {New, IInsObject})(items As IList(Of T)) As T
        ' Passes no initializer, so the new item is added just as its parameterless constructor
        ' left it.
        Return items.AddNew(Nothing)
    End Function

    <Extension()>
    Public Function AddNew(Of T As {New, IInsObject})(items As IList(Of T), action As System.Action(Of T)) As T
        Dim returnValue As T = Nothing
        ' A Nothing list creates nothing and returns the default of T.
        If items IsNot Nothing Then
            returnValue = New T
            ' The action runs before Add, so the item is fully set up by the time it enters the
            ' list.
            If action IsNot Nothing Then action.Invoke(returnValue)
            items.Add(returnValue)
        End If
        Return returnValue
    End Function

    <Extension()>
    Public Function Copy(Of T As InsObject)(list As IList(Of T), Optional clearKeysAndSetIsNew As Boolean = False) As List(Of T)
        ' A Nothing list gives Nothing, not an empty list. The new list is sized up front to the
        ' source count.
        If list IsNot Nothing Then
            Dim returnValue As New List(Of T)(list.Count)

            For i As Integer = 0 To list.Count - 1
                ' Each element's copy must be a T or a derived type for DirectCast to succeed. The
                ' flag is passed straight to MakeCopy for every element.
                returnValue.Add(DirectCast(list(i).MakeCopy(clearKeysAndSetIsNew), T))
            Next

            Return returnValue
        Else
            Return Nothing
        End If
    End Function

    <Extension()>
    Public Function Filter(Of T)(list As IList(Of T), condition As System.Func(Of T, Boolean), Optional distinctComparer As System.Func(Of T, T, Boolean) = Nothing) As IEnumerable(Of T)
        If list IsNot Nothing Then
            ' Where is deferred, so the condition runs only when the result is enumerated, and
            ' later changes to the list show up then.
            Dim returnValue As IEnumerable(Of T) = list.Where(condition).[Select](Function(i) i)

            ' Without a comparer the sequence is returned even when it is empty. With a comparer
            ' and no matches, control falls through and Nothing is returned. Any and Distinct each
            ' enumerate the sequence, so the condition can run twice per item.
            If distinctComparer Is Nothing Then
                Return returnValue
            ElseIf returnValue.Any Then
                Dim iComp As New InsEqualityComparer(Of T)(distinctComparer)
                Return returnValue.Distinct(iComp)
            End If
        End If
        Return Nothing
    End Function

    <Extension()>
    Public Function FilterToList(Of T)(list As IList(Of T), condition As System.Func(Of T, Boolean), Optional distinctComparer As System.Func(Of T, T, Boolean) = Nothing) As IList(Of T)
        ' Gives Nothing both for a Nothing list and for no matches, never an empty list.
        Dim returnValue As IEnumerable(Of T) = list.Filter(condition, distinctComparer)
        Return If(returnValue IsNot Nothing AndAlso returnValue.Any, returnValue.ToList, Nothing)
    End Function

    <Extension()>
    Public Function ToList(Of T As IInsObject)(items As InsCollection(Of T)) As List(Of T)
        ' Unlike FilterToList, an empty collection gives a new empty list. Only a Nothing
        ' collection gives Nothing. Non-empty input is copied into a list sized to its count.
        Dim returnValue As List(Of T) = Nothing
        If items.SafeCount > 0 Then
            returnValue = New List(Of T)(items.Count)
            returnValue.AddRange(items)
        ElseIf items IsNot Nothing Then
            returnValue = New List(Of T)
        End If
        Return returnValue
    End Function

#End Region

End Module
