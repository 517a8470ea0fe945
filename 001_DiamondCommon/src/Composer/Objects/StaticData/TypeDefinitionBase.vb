' Holds one component's editable rows in the SystemTypes DataTable, described by a
' SystemTypeSchema table whose rows give each column's table_name, column_name, pk_col, field_type
' and data_type. Role column names (description, metadata key, type id, type version key,
' workspace key) are looked up from the schema on first use and then cached, so the schema and
' TableName must be filled in before any of those names is read. New rows get bookkeeping defaults
' through AddNewRow and DefaultDataForNewRow. Compare walks this instance's changed or merged rows
' against another instance, matched by primary key through a sorted DataView, and lists the
' differing columns; Merge takes such a change list and writes it into the other instance's rows.
' Derived classes supply ComponentId and the two methods that turn a new or changed row into
' ComponentChanges entries.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Services.StaticData.Metadata
Imports Ralrolor.RuleEngine.Common

Namespace Composer.Objects.StaticData
    ''' <summary>
    ''' DataContract serialization carries only the DataMember fields; the Lazy column-name caches
    ''' are not among them and are recreated by the serialization callbacks near the end of the
    ''' class.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    Public MustInherit Class TypeDefinitionBase
        Inherits ComponentBase

#Region " Variable Declarations "

#Region " Columns "
        ' Meta-Data Table
        <DataField("actiontype_id")>
        <System.Runtime.Serialization.DataMember(Name:="ActionTypeId", EmitDefaultValue:=False)>
        Protected m_ActionTypeId As Common.Composer.Enums.StaticData.ActionType

        ' Product Type Table
        <DataField("checkin_num")>
        <System.Runtime.Serialization.DataMember(Name:="CheckInNum", EmitDefaultValue:=False)>
        Protected m_CheckInNum As Integer
        <DataField("partitiontype_id")>
        <System.Runtime.Serialization.DataMember(Name:="PartitionType", EmitDefaultValue:=False)>
        Protected m_PartitionType As Byte

        ' System Tables
        <System.Runtime.Serialization.DataMember(Name:="SystemTypes", EmitDefaultValue:=False)>
        Protected m_SystemTypes As DataTable
        ''' <summary>
        ''' Schema rows for the component: each row names a column (column_name) with its
        ''' table_name, pk_col flag, field_type role and data_type, and every lookup in this class
        ''' reads from it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="SystemTypeSchema", EmitDefaultValue:=False)>
        Protected m_SystemTypeSchema As DataTable
        ''' <summary>
        ''' Name of the table the schema describes; it filters the primary key lookup and labels the
        ''' change-list header and the exception messages.
        ''' </summary>
        <DataField("system_type_name_for_code")>
        <System.Runtime.Serialization.DataMember(Name:="TableName", EmitDefaultValue:=False)>
        Protected m_TableName As String = String.Empty
        <DataField("tabletype_id")>
        <System.Runtime.Serialization.DataMember(Name:="TableTypeId", EmitDefaultValue:=False)>
        Protected m_TableTypeId As Integer
        <DataField("composer_schema_name")>
        <System.Runtime.Serialization.DataMember(Name:="ComposerSchema", EmitDefaultValue:=False)>
        Protected m_ComposerSchema As String
#End Region

#Region " Lazy Initialized Properties "
        ''' <summary>
        ''' Each role column name is resolved once, on first read, from SystemTypeSchema by
        ''' field_type and then kept; reading one before the schema is loaded caches an empty name
        ''' for the life of the object, because an empty auto-created schema table has no rows to
        ''' match.
        ''' </summary>
        Private m_DescriptionColumnName As Lazy(Of String) = New Lazy(Of String)(Function() MetadataFieldLookup("Description"))
        Private m_MetadataKeyColumnName As Lazy(Of String) = New Lazy(Of String)(Function() MetadataFieldLookup("MetadataKey"))
        Private m_TypeIdColumnName As Lazy(Of String) = New Lazy(Of String)(Function() MetadataFieldLookup("TypeID"))
        Private m_TypeKeyColumnName As Lazy(Of String) = New Lazy(Of String)(Function() MetadataFieldLookup("TypeVersionKey"))
        Private m_WorkspaceKeyColumnName As Lazy(Of String) = New Lazy(Of String)(Function() MetadataFieldLookup("WorkspaceKey"))
#End Region


#End Region

#Region " Properties "
        ''' <summary>
        ''' Derived types decide how the component identifier is stored; this base keeps no field
        ''' for it.
        ''' </summary>
        Public MustOverride Overrides Property ComponentId As Integer

        Public Property ActionTypeId As Composer.Enums.StaticData.ActionType
            Get
                Return Me.m_ActionTypeId
            End Get
            Set(ByVal value As Composer.Enums.StaticData.ActionType)
                SetFieldValue2(m_ActionTypeId, value, "ActionTypeId", True)
            End Set
        End Property

        Public Overrides Property CheckInNum() As Integer
            Get
                Return Me.m_CheckInNum
            End Get
            Set(ByVal Value As Integer)
                SetFieldValue2(m_CheckInNum, Value, "CheckInNum", True)
            End Set
        End Property

        Public ReadOnly Property DescriptionColumnName As String
            Get
                Return m_DescriptionColumnName.Value
            End Get
        End Property

        Public Property PartitionType As Byte
            Get
                Return Me.m_PartitionType
            End Get
            Set(ByVal value As Byte)
                SetFieldValue2(m_PartitionType, value, "PartitionType", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter never returns Nothing: an empty table is created on first read, so callers
        ''' such as AddNewRow can call NewRow directly, though that table has no columns until a
        ''' filled one is assigned.
        ''' </summary>
        Public Property SystemTypes As DataTable
            Get
                If m_SystemTypes Is Nothing Then
                    m_SystemTypes = New DataTable
                End If
                Return m_SystemTypes
            End Get
            Set(ByVal value As DataTable)
                m_SystemTypes = value
            End Set
        End Property

        ''' <summary>
        ''' Created empty on demand like SystemTypes; role lookups against an empty schema find no
        ''' row and yield empty names.
        ''' </summary>
        Public Property SystemTypeSchema As DataTable
            Get
                If m_SystemTypeSchema Is Nothing Then
                    m_SystemTypeSchema = New DataTable
                End If
                Return m_SystemTypeSchema
            End Get
            Set(ByVal value As DataTable)
                m_SystemTypeSchema = value
            End Set
        End Property

        Public ReadOnly Property TypeIdColumnName As String
            Get
                Return m_TypeIdColumnName.Value
            End Get
        End Property

        Public Property TableName As String
            Get
                Return Me.m_TableName
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_TableName, value, "TableName", True)
            End Set
        End Property

        Public ReadOnly Property MetadataKeyColumnName As String
            Get
                Return m_MetadataKeyColumnName.Value
            End Get
        End Property

        Public Property TableTypeId As Integer
            Get
                Return Me.m_TableTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue2(m_TableTypeId, value, "TableTypeId", True)
            End Set
        End Property

        Public Property ComposerSchema As String
            Get
                Return Me.m_ComposerSchema
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ComposerSchema, value, "ComposerSchema", True)
            End Set
        End Property

        Public ReadOnly Property TypeKeyColumnName As String
            Get
                Return m_TypeKeyColumnName.Value
            End Get
        End Property

        Public ReadOnly Property WorkspaceKeyColumnName As String
            Get
                Return m_WorkspaceKeyColumnName.Value
            End Get
        End Property
#End Region

#Region " Functions "
        ''' <summary>
        ''' The row is filled by DefaultDataForNewRow before it joins SystemTypes, so the check-in
        ''' lookup there searches only existing rows and never matches the new row itself; if
        ''' defaulting throws, the table is left unchanged.
        ''' </summary>
        Public Function AddNewRow(customerId As Integer, productTypeVersionId As Integer, Optional defaultTypeKey As Boolean = True, Optional typeId As Integer = 0, Optional isVersion As Boolean = False) As DataRow
            Dim dr As DataRow = Me.SystemTypes.NewRow

            DefaultDataForNewRow(customerId, productTypeVersionId, dr, defaultTypeKey, typeId, isVersion)
            Me.SystemTypes.Rows.Add(dr)
            Return dr
        End Function

        ''' <summary>
        ''' Appends one column=value term in DataTable expression syntax, joined to earlier terms by
        ''' AND; strings, Guids and dates are quoted and other values are written as they are. For
        ''' example type_id with 7 and then name with abc give type_id=7 AND name='abc'.
        ''' </summary>
        Private Sub AddPrimaryKeyValueToFilter(column As String, value As Object, filter As System.Text.StringBuilder)
            If filter.Length > 0 Then
                filter.Append(" AND ")
            End If
            If TypeOf value Is String OrElse TypeOf value Is Guid OrElse TypeOf value Is DateTime Then
                filter.AppendFormat("{0}='{1}'", column, value)
            Else
                filter.AppendFormat("{0}={1}", column, value)
            End If
        End Sub

        ''' <summary>
        ''' Joins the row's key values in list order, then its workspace key value and the modified
        ''' column name, with |: between parts. Key values 10 and 3, workspace 2 and column
        ''' description give 10|:3|:2|:description. With no key columns the string starts with the
        ''' separator.
        ''' </summary>
        Public Shared Function BuildChangedProperty(pkColumns As List(Of String), workspaceIdColumnName As String, row As DataRow, modifiedColumn As String) As String
            Dim propertyChange As New System.Text.StringBuilder()

            For Each pkColumn As String In pkColumns
                If propertyChange.Length > 0 Then
                    propertyChange.Append("|:")
                End If
                propertyChange.Append(row.Item(pkColumn))
            Next

            propertyChange.AppendFormat("{0}{1}", "|:", row.Item(workspaceIdColumnName))
            propertyChange.AppendFormat("{0}{1}", "|:", modifiedColumn)

            Return propertyChange.ToString
        End Function

        ''' <summary>
        ''' Writes name = value followed by a space for each key column, so keys a=1 and b=2 give a
        ''' = 1 b = 2 with a trailing space; an empty list gives an empty string.
        ''' </summary>
        Public Shared Function BuildChangedValuesString(pkColumns As List(Of String), row As DataRow) As String
            Dim valueString As New System.Text.StringBuilder
            For Each pkCol As String In pkColumns
                valueString.AppendFormat("{0} = {1} ", pkCol, row.Item(pkCol))
            Next
            Return valueString.ToString
        End Function

        ''' <summary>
        ''' Builds a row filter from every dictionary entry in its enumeration order; an empty
        ''' dictionary yields an empty filter, which selects all rows when passed to
        ''' DataTable.Select.
        ''' </summary>
        Public Function BuildPrimaryKeyColumnFilter(pkValues As Dictionary(Of String, Object)) As String
            Dim filter As New System.Text.StringBuilder
            For Each pk As String In pkValues.Keys
                Me.AddPrimaryKeyValueToFilter(pk, pkValues(pk), filter)
            Next
            Return filter.ToString
        End Function

        ''' <summary>
        ''' Same filter as the dictionary overload, taken from an array of pairs; the loop runs only
        ''' when SafeCount reports entries.
        ''' </summary>
        Public Function BuildPrimaryKeyColumnFilter(pkValues As KeyValuePair(Of String, Object)()) As String
            Dim filter As New System.Text.StringBuilder
            If pkValues.SafeCount > 0 Then
                For Each pk As KeyValuePair(Of String, Object) In pkValues
                    Me.AddPrimaryKeyValueToFilter(pk.Key, pk.Value, filter)
                Next
            End If
            Return filter.ToString
        End Function

        ''' <summary>
        ''' Maps each key column to the row's raw value; Dictionary.Add throws if a column name is
        ''' listed twice, and row.Item throws for a column the row lacks.
        ''' </summary>
        Public Shared Function BuildPrimaryKeyValues(pkColumns As List(Of String), row As DataRow) As Dictionary(Of String, Object)
            Dim pkValues As New Dictionary(Of String, Object)(pkColumns.SafeCount)

            For Each pk As String In pkColumns
                pkValues.Add(pk, row.Item(pk))
            Next
            Return pkValues
        End Function
        ''' <summary>
        ''' Same as BuildPrimaryKeyValues but with each value converted to a string; a DBNull value
        ''' becomes an empty string through Convert.ToString.
        ''' </summary>
        Private Function BuildPrimaryKeyValuesForChangeList(pkColumns As List(Of String), row As DataRow) As Dictionary(Of String, String)
            Dim pkValues As New Dictionary(Of String, String)(pkColumns.SafeCount)

            For Each pk As String In pkColumns
                pkValues.Add(pk, Convert.ToString(row.Item(pk)))
            Next
            Return pkValues
        End Function


        ''' <summary>
        ''' Object.Equals compares boxed values and DBNull correctly but byte arrays only by
        ''' reference, so two distinct arrays {1,2} and {1,2} are unequal there and are then
        ''' compared element by element with SequenceEqual. A byte array against DBNull counts as
        ''' different.
        ''' </summary>
        Private Function ColumnValuesAreEqual(valueA As Object, valueB As Object) As Boolean
            If Not Equals(valueA, valueB) Then
                If TypeOf valueA Is Byte() AndAlso Not valueB Is DBNull.Value Then
                    Return TryCast(valueA, Byte()).SequenceEqual(TryCast(valueB, Byte()))
                Else
                    Return False
                End If
            Else
                Return True
            End If
        End Function

        ''' <summary>
        ''' This method will compare the current Type Definition with an updated Type Definition and return a list of component changes.
        ''' </summary>
        ''' <param name="other"></param>
        ''' <returns></returns>
        ''' <remarks>this method does not support type keys and therefore is not strongly typed</remarks>
        Public Function Compare(other As TypeDefinitionBase) As List(Of ComponentChanges)
            ' Entries come from AddComponentChangesToListForNewRow and
            ' AddComponentChangesToListForChangedRow, preceded by one header entry added through
            ' InitializeChangeList when the first difference is found; with no differences the
            ' list stays empty.
            Dim changesList As New List(Of ComponentChanges)

            If (other Is Nothing) Then
                Throw New ArgumentNullException("other", String.Format("Invalid parameter for the Compare method (Table: {0})", Me.TableName))
            End If

            Dim invokeChangeTables As Boolean = False

            ' With no rows in this instance there is nothing to compare, so the empty list is
            ' returned.
            If Me.SystemTypes.Rows.Count = 0 Then
                Return changesList
            End If

            Dim columnsToCompare = GetComparisonColumns()

            ' Build our primary key dictionary for comparisons.
            Dim pkColumns As List(Of String) = Me.GetPrimaryKeyColumnNames
            ' The comma-joined key names become the DataView sort, which FindRows needs: it
            ' matches key values positionally against these sort columns, so GetPrimaryKeyValues2
            ' must return them in the same list order.
            Dim pkColumnNames As New System.Text.StringBuilder
            Dim pkColumnCount As Integer = pkColumns.Count - 1

            For column As Integer = 0 To pkColumnCount
                If column > 0 Then
                    pkColumnNames.Append(",")
                End If
                pkColumnNames.Append(pkColumns(column))
            Next

            ' Compare against that.
            Using viewCurrentView As New DataView(other.SystemTypes, String.Empty, pkColumnNames.ToString, DataViewRowState.CurrentRows)

                ' Only rows flagged user_has_changed or row_merged are compared; the condition
                ' reduces to either flag being true. Rows of other with no counterpart here
                ' produce no entry.
                For Each row As DataRow In Me.SystemTypes.Rows
                    Dim currentRowHasChanged As Boolean = Convert.ToBoolean(row.Item("user_has_changed"))
                    Dim currentRowMerged As Boolean = Convert.ToBoolean(row.Item("row_merged"))

                    If currentRowHasChanged OrElse (Not currentRowHasChanged AndAlso currentRowMerged) Then
                        Dim hasChangedColumns As Boolean = False
                        ' The view over other holds only current rows, so deleted rows there are
                        ' never matched; the first match is used.
                        Dim updatedRow = viewCurrentView.FindRows(GetPrimaryKeyValues2(pkColumns, row)).FirstOrDefault

                        ' A row with no counterpart in other is reported as new, without any
                        ' column comparison.
                        If updatedRow Is Nothing Then
                            If Not invokeChangeTables Then
                                Me.InitializeChangeList(changesList)
                                invokeChangeTables = True
                            End If
                            AddComponentChangesToListForNewRow(changesList, row)

                        Else
                            ' Each differing content column adds one entry; hasChangedColumns is
                            ' False for the row's first differing column and True afterwards,
                            ' letting the derived class treat a row's first entry differently.
                            For Each column In columnsToCompare
                                If Not ColumnValuesAreEqual(updatedRow(column), row(column)) Then
                                    If Not invokeChangeTables Then
                                        InitializeChangeList(changesList)
                                        invokeChangeTables = True
                                    End If
                                    AddComponentChangesToListForChangedRow(changesList, column, row, updatedRow.Row, hasChangedColumns)
                                    hasChangedColumns = True
                                End If
                            Next
                        End If
                    End If
                Next
            End Using
            Return changesList
        End Function
        ''' <summary>
        ''' Fills bookkeeping columns of a new row: product type version, customer, active status
        ''' and both change flags. Columns set through SetColumnValue are skipped when absent, but
        ''' the five set directly through Item must exist in the table or an exception is thrown.
        ''' </summary>
        Public Sub DefaultDataForNewRow(customerId As Integer, productTypeVersionId As Integer, newRow As DataRow, defaultTypeKey As Boolean, typeId As Integer, isVersion As Boolean)
            newRow.Item("producttypeversion_id") = productTypeVersionId
            newRow.Item("customer_id") = customerId

            newRow.Item("statuscode_id") = Common.Enums.StatusCode.Active
            newRow.Item("has_changed") = 1
            newRow.Item("user_has_changed") = 1

            ' The metadata, workspace and type version key columns all start at -5, each written
            ' only when the table has that role column.
            Me.SetColumnValue(newRow, Me.MetadataKeyColumnName, -5)
            Me.SetColumnValue(newRow, Me.WorkspaceKeyColumnName, -5)
            Me.SetColumnValue(newRow, Me.TypeKeyColumnName, -5)

            ' With defaultTypeKey the type id gets a placeholder chosen from the column's schema
            ' data_type (255 for tinyint, otherwise -5); without it the caller's typeId is
            ' written. When defaultTypeKey is True but the table has no type id column, nothing is
            ' written.
            If Me.DoesColumnExist(newRow, Me.TypeIdColumnName) AndAlso defaultTypeKey Then
                newRow.Item(Me.TypeIdColumnName) = Me.GetPrimaryKeyValueBasedOnDataType(MetadataDataTypeLookup(Me.SystemTypeSchema, Me.TableName, Me.TypeIdColumnName))
            ElseIf Not defaultTypeKey Then
                Me.SetColumnValue(newRow, Me.TypeIdColumnName, typeId)
            End If

            Me.SetColumnValue(newRow, "base_producttypeversion_id", -1)

            ' The check-in number is copied from an existing row only for a non-version row whose
            ' checkin_num is null or 0 and whose type id came from the caller.
            If Not isVersion AndAlso (newRow.IsNull("checkin_num") OrElse CInt(newRow.Item("checkin_num")) = 0) AndAlso Not defaultTypeKey Then
                ' Key columns come from every schema row with a nonzero pk_col, and the filter
                ' uses the new row's own values for them.
                Dim pk_cols As DataRow() = Me.SystemTypeSchema.Select("pk_col <> 0")
                ' Begin by iterating through the module's PK columns to see if any new rows were added for this PK.
                Dim whereClause As New System.Text.StringBuilder
                ' *** If any PK column is AutoNumber, the whole process would change. We need to first dentify the autonumber column, then exclude it from the primary key column filter, and then rebuild the add/archive process(a) to prevent the AutoNumber column(s) from changing for any Add row.
                ' *** For now, we assume that NO primary key column(s) are AutoNumber.
                For Each dr As DataRow In pk_cols
                    If whereClause.Length > 0 Then
                        whereClause.Append(" AND ")
                    End If

                    Dim colName As String = dr("column_name").ToString
                    Dim value As Object = newRow.Item(colName)
                    If TypeOf value Is String OrElse TypeOf value Is Guid OrElse TypeOf value Is DateTime Then
                        ' If we have a String, Guid or DateTime, we need to enclose it in single quotes.
                        whereClause.AppendFormat("{0}='{1}'", colName, value)
                    Else
                        whereClause.AppendFormat("{0}={1}", colName, value)
                    End If
                Next
                ' For example, with key columns type_id and name holding 7 and abc, the filter
                ' type_id=7 AND name='abc' must match exactly one row of SystemTypes for its
                ' checkin_num to be copied; zero or several matches leave the value as it was.
                Dim foundRows As DataRow() = Me.SystemTypes.Select(whereClause.ToString)

                If foundRows.SafeCount = 1 Then
                    newRow.Item("checkin_num") = foundRows(0).Item("checkin_num")
                End If
            End If
            ' If the working_key exists but is empty or null then change the value to '0-0'
            If (Me.DoesColumnExist(newRow, "working_key")) AndAlso (newRow.IsNull("working_key") OrElse Convert.ToString(newRow.Item("working_key")).SafeLength = 0) Then
                newRow.Item("working_key") = "0-0"
            End If
        End Sub
        ''' <summary>
        ''' A row whose statuscode_id is 1 is set to Deleted and a row with any other status is set
        ''' to Active; CInt throws on a null status. Setting user_has_changed makes Compare include
        ''' the row.
        ''' </summary>
        Public Shared Sub DeleteRow(row As DataRow)
            If CInt(row.Item("statuscode_id")) = 1 Then
                row.Item("statuscode_id") = Common.Enums.StatusCode.Deleted
            Else
                row.Item("statuscode_id") = Common.Enums.StatusCode.Active
            End If
            row.Item("user_has_changed") = True
        End Sub
        ''' <summary>
        ''' The base class is disposed first, then both DataTables.
        ''' </summary>
        Protected Overrides Sub Dispose(disposing As Boolean)
            MyBase.Dispose(disposing)
            If Not Me.SystemTypes Is Nothing Then
                Me.SystemTypes.Dispose()
            End If

            If Not Me.SystemTypeSchema Is Nothing Then
                Me.SystemTypeSchema.Dispose()
            End If
        End Sub
        ''' <summary>
        ''' Returns False for a Nothing row instead of throwing; otherwise it checks the row's own
        ''' table, which also works for a row from NewRow that has not been added yet.
        ''' </summary>
        Public Function DoesColumnExist(row As DataRow, columnName As String) As Boolean
            Return Not row Is Nothing AndAlso row.Table.Columns.Contains(columnName)
        End Function

        ''' <summary>
        ''' Excludes keys, workspace and type version columns, change flags, ownership and audit
        ''' columns, so only content columns take part in Compare and Merge. The result is a
        ''' deferred LINQ query that reads the SystemTypes column list each time it is enumerated.
        ''' </summary>
        Private Function GetComparisonColumns() As IEnumerable(Of String)
            'special Exclude column list
            Dim excudedColumns As New List(Of String)(New String() {
                "working_key",
                Me.WorkspaceKeyColumnName,
                "checked_out_users_id",
                Me.MetadataKeyColumnName,
                Me.TypeKeyColumnName,
                MetadataFieldLookup(Me.SystemTypeSchema, Me.TableName, "TypeVersionKey"),
                "user_has_changed",
                "row_merged",
                "has_changed",
                "customer_id",
                "producttypeversion_id",
                "base_producttypeversion_id",
                "checkin_num",
                "checked_out_user",
                "last_modified_by_user_name",
                "last_modified_date",
                "last_modified_user_id"})

            Return Me.SystemTypes.Columns.Cast(Of DataColumn).Where(Function(column) Not excudedColumns.Contains(column.ColumnName)).Select(Function(column) column.ColumnName)
        End Function

        ''' <summary>
        ''' Key columns are schema rows of this TableName with pk_col above zero, in schema row
        ''' order; that order defines the DataView sort and the key value arrays in Compare and
        ''' Merge. No matching rows give an empty list.
        ''' </summary>
        Public Function GetPrimaryKeyColumnNames() As List(Of String)
            Dim pkColumns As New List(Of String)
            Dim rows As DataRow() = Me.SystemTypeSchema.Select(String.Format("(table_name = '{0}' AND pk_col > 0)", Me.TableName))
            Dim pkColumnCount As Integer = rows.SafeCount

            If pkColumnCount > 0 Then
                For Each dr As DataRow In rows
                    pkColumns.Add(dr.Item("column_name").ToString)
                Next
            End If
            Return pkColumns
        End Function

        ''' <summary>
        ''' -5 does not fit SQL Server's tinyint range of 0 to 255, so tinyint columns get 255
        ''' instead; any other data type gets -5. ToLower makes the match case-insensitive, and a
        ''' Nothing dataType throws.
        ''' </summary>
        Public Shared Function GetPrimaryKeyValueBasedOnDataType(dataType As String) As Integer
            If dataType.ToLower = "tinyint" Then
                Return 255
            Else
                Return -5
            End If
        End Function

        ''' <summary>
        ''' Returns Nothing for a Nothing row, and a Nothing column list is replaced by this table's
        ''' key columns. Columns the row lacks are left out, so the dictionary may hold fewer
        ''' entries than there are key columns.
        ''' </summary>
        Public Function GetPrimaryKeyValues(primaryKeyColumnNames As List(Of String), row As DataRow) As Dictionary(Of String, Object)
            Dim pkValues As Dictionary(Of String, Object)
            If Not row Is Nothing Then
                If primaryKeyColumnNames Is Nothing Then
                    primaryKeyColumnNames = GetPrimaryKeyColumnNames()
                End If
                pkValues = New Dictionary(Of String, Object)(primaryKeyColumnNames.Count)
                For Each pk As String In primaryKeyColumnNames
                    If DoesColumnExist(row, pk) Then
                        pkValues.Add(pk, row.Item(pk))
                    End If
                Next
                Return pkValues
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Array form for DataView.FindRows: position i holds the value of key column i, and a
        ''' column the row lacks leaves Nothing at that position instead of shifting later values.
        ''' </summary>
        Public Function GetPrimaryKeyValues2(primaryKeyColumnNames As List(Of String), row As DataRow) As Object()
            Dim pkValues As Object()
            If Not row Is Nothing Then
                If primaryKeyColumnNames Is Nothing Then
                    primaryKeyColumnNames = GetPrimaryKeyColumnNames()
                End If
                pkValues = New Object(primaryKeyColumnNames.Count - 1) {}
                For columnIndex As Integer = 0 To primaryKeyColumnNames.Count - 1
                    If DoesColumnExist(row, primaryKeyColumnNames(columnIndex)) Then
                        pkValues(columnIndex) = row.Item(primaryKeyColumnNames(columnIndex))
                    End If
                Next
                Return pkValues
            Else
                Return Nothing
            End If
        End Function

        ''' <summary>
        ''' Adds the header entry naming TableName only while the list is empty, so repeated calls
        ''' add at most one header, always at the front; a list that already holds entries gets
        ''' none.
        ''' </summary>
        Protected Sub InitializeChangeList(changes As List(Of ComponentChanges))
            ' Build the Components changes and add them to list
            If changes.Count = 0 Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(changes, String.Format("{0} changes:  ", Me.TableName), "Header", "Changed", 0, Nothing, 0)
            End If
        End Sub

        ''' <summary>
        ''' Writes each change into other's rows, using this instance's rows as the source of new
        ''' values, and returns entries describing what was written. With no changes it returns
        ''' before other is checked for Nothing. Each change's ComponentId values must follow
        ''' GetPrimaryKeyColumnNames order, because both views are sorted by those columns and
        ''' FindRows matches positionally.
        ''' </summary>
        Public Function Merge(Of T As {New, TypeDefinitionBase})(other As T, changes As List(Of ComponentChanges), productTypeVersionIdToMerge As Integer) As List(Of ComponentChanges)

            Dim mergedChanges As New List(Of ComponentChanges)
            If changes.SafeCount = 0 Then
                Return mergedChanges
            End If

            If (other Is Nothing) Then
                Throw New ArgumentNullException("other", String.Format("Invalid parameter for the Merge method (Table: {0})", Me.TableName))
            End If

            ' Build our primary key dictionary for comparisons.
            Dim pkColumns As List(Of String) = Me.GetPrimaryKeyColumnNames
            Dim pkColumnNames As New System.Text.StringBuilder
            Dim pkColumnCount As Integer = pkColumns.Count - 1

            For column As Integer = 0 To pkColumnCount
                If column > 0 Then
                    pkColumnNames.Append(",")
                End If
                pkColumnNames.Append(pkColumns(column))
            Next

            Dim workspaceIdColumnName As String = Me.WorkspaceKeyColumnName
            ' Same content columns as Compare, used when a RowAdded change must copy every content
            ' column.
            Dim columnsToMerge As IEnumerable(Of String) = GetComparisonColumns()

            ' Compare against that.
            Using viewModifiedView As New DataView(Me.SystemTypes, String.Empty, pkColumnNames.ToString, DataViewRowState.CurrentRows),
                viewCurrentView As New DataView(other.SystemTypes, String.Empty, pkColumnNames.ToString, DataViewRowState.CurrentRows)

                For Each change As ComponentChanges In changes
                    ' Changes without a ComponentId are skipped.
                    Dim componentKeys As String() = If(change.ComponentId IsNot Nothing, change.ComponentId.Values.ToArray(), Nothing)

                    If componentKeys IsNot Nothing Then
                        Dim propertyChange As String = change.PropertyChanged
                        Dim source As DataView = viewModifiedView
                        Dim target As DataView = viewCurrentView

                        ' The source may hold more than one row for a key; the RowAdded branch
                        ' below picks among them by workspace key.
                        Dim modifiedRows As DataRowView() = source.FindRows(componentKeys)
                        Dim mergeRows As DataRowView() = target.FindRows(componentKeys)
                        Dim rowHasChanged As Boolean = False

                        'Merge by adding  ADD
                        If modifiedRows.Length > 1 AndAlso (String.Compare(propertyChange, "RowAdded", StringComparison.OrdinalIgnoreCase) = 0) Then
                            Dim modifiedRow As DataRowView = modifiedRows.FirstOrDefault(Function(x) x.Row.Field(Of Integer)(workspaceIdColumnName) = change.WorkspaceKey)
                            If Not modifiedRow Is Nothing Then
                                ' If there is a single or no value for Merged Rows then we add a copy of the 'ADD' row to BOTH the Merged Rows AND the client response
                                Dim newMergeRow As DataRow = other.SystemTypes.NewRow
                                ' ItemArray assignment is positional, so both tables need the same
                                ' column layout; every value is copied and only the version id and
                                ' merge flag are then overwritten.
                                newMergeRow.ItemArray = modifiedRow.Row.ItemArray
                                newMergeRow.Item("producttypeversion_id") = productTypeVersionIdToMerge
                                newMergeRow.Item("row_merged") = True
                                other.SystemTypes.Rows.Add(newMergeRow)

                                InitializeChangeList(mergedChanges)
                                AddComponentChangesToListForNewRow(mergedChanges, newMergeRow)  ' Add component change to client response to recreate this row

                            End If

                        ElseIf mergeRows.Length = 0 Then
                            'Suppose to add new row to changes 
                            Dim newMergeRow As DataRow = other.SystemTypes.NewRow
                            ' If both incoming modified and merged rows are missing, then are adding BOTH the Merged Rows AND the client response with the 'modification' row.
                            newMergeRow.ItemArray = modifiedRows.First.Row.ItemArray

                            ' When other has no row for the key, the first source row is copied
                            ' with metadata key -5, the merge version id and row_merged, and
                            ' SetStatusCodeForMergedRow turns status 4 into Active before the row
                            ' is added.
                            newMergeRow.Item(MetadataKeyColumnName) = -5

                            newMergeRow.Item("producttypeversion_id") = productTypeVersionIdToMerge
                            newMergeRow.Item("row_merged") = True
                            SetStatusCodeForMergedRow(newMergeRow)
                            other.SystemTypes.Rows.Add(newMergeRow)

                            InitializeChangeList(mergedChanges)
                            AddComponentChangesToListForNewRow(mergedChanges, newMergeRow)  ' Add component change to client response to recreate this row

                        ElseIf modifiedRows.Length = 1 AndAlso mergeRows.Length = 1 Then
                            ' With exactly one row on each side, a RowAdded change compares every
                            ' content column and any other change compares only the column named
                            ' by PropertyChanged. Other combinations, such as one source row with
                            ' several target rows, change nothing.
                            Dim modifiedRow As DataRow = modifiedRows.First.Row
                            Dim mergeRows2 As DataRow = mergeRows.First.Row
                            If (String.Compare(propertyChange, "RowAdded", StringComparison.OrdinalIgnoreCase) = 0) Then
                                rowHasChanged = UpdateMergeRowColumnValue(columnsToMerge, modifiedRow, mergeRows2, mergedChanges, productTypeVersionIdToMerge, rowHasChanged)
                            Else
                                ' PropertyChanged is used directly as a column name here, so it
                                ' must name a SystemTypes column.
                                rowHasChanged = UpdateMergeRowColumnValue(New String() {propertyChange}, modifiedRow, mergeRows2, mergedChanges, productTypeVersionIdToMerge, rowHasChanged)
                            End If
                        End If
                    End If

                Next

            End Using
            Return mergedChanges
        End Function

        ''' <summary>
        ''' Returns the column_name of the first schema row, in row order, whose field_type equals
        ''' fieldType exactly (ordinal, case-sensitive), or an empty result when none matches. The
        ''' match is made on field_type alone, and DirectCast throws on a DBNull field_type.
        ''' </summary>
        Public Shared Function MetadataFieldLookup(schemaTable As DataTable, tableName As String, fieldType As String) As String
            Dim result As String = String.Empty

            Dim dr As DataRow = schemaTable.AsEnumerable().Where(Function(row) String.Compare(DirectCast(row.Item("field_type"), String), fieldType, StringComparison.Ordinal) = 0).FirstOrDefault
            If Not dr Is Nothing Then

                result = DirectCast(dr.Item("column_name"), String)

            End If

            Return result
        End Function

        ''' <summary>
        ''' Instance shortcut used by the Lazy fields; it reads SystemTypeSchema and TableName at
        ''' the moment a Lazy value is first requested.
        ''' </summary>
        Private Function MetadataFieldLookup(fieldType As String) As String
            Return MetadataFieldLookup(Me.SystemTypeSchema, Me.TableName, fieldType)
        End Function

        ''' <summary>
        ''' Finds the schema row by exact, case-sensitive column_name and returns its data_type as
        ''' text; Convert.ToString turns a DBNull data_type into an empty string, which
        ''' GetPrimaryKeyValueBasedOnDataType maps to -5.
        ''' </summary>
        Public Shared Function MetadataDataTypeLookup(schemaTable As DataTable, tableName As String, columnName As String) As String
            Dim result As String = String.Empty

            Dim dr As DataRow = schemaTable.AsEnumerable().Where(Function(row) String.Compare(DirectCast(row.Item("column_name"), String), columnName, StringComparison.Ordinal) = 0).FirstOrDefault
            If Not dr Is Nothing Then

                result = Convert.ToString(dr.Item("data_type"))

            End If

            Return result
        End Function

#End Region

#Region "Serialization callacks"
        'This serialization callback method is used when the class is serialized 
        ' then it will set back the values for the lazy initialized properties

        <Runtime.Serialization.OnSerialized>
        Friend Shadows Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)


            ' Each Lazy field is recreated only when it is Nothing, so names already cached
            ' survive; a recreated Lazy resolves its name again on its next read.
            If (m_DescriptionColumnName Is Nothing) Then
                m_DescriptionColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("Description"))
            End If

            If (m_MetadataKeyColumnName Is Nothing) Then
                m_MetadataKeyColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("MetadataKey"))
            End If

            If (m_TypeIdColumnName Is Nothing) Then
                m_TypeIdColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("TypeID"))
            End If

            If (m_TypeKeyColumnName Is Nothing) Then
                m_TypeKeyColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("TypeVersionKey"))
            End If
            If (m_WorkspaceKeyColumnName Is Nothing) Then
                m_WorkspaceKeyColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("WorkspaceKey"))
            End If

        End Sub


        'This serialization callback method is used when the class is deserialized 
        ' then it will set back the values for the lazy initialized properties
        <Runtime.Serialization.OnDeserialized>
        Friend Shadows Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

            ' DataContract deserialization builds the object without running field initializers,
            ' and the Lazy fields are not data members, so they arrive as Nothing and are rebuilt
            ' here before any ColumnName property is read.
            If (m_DescriptionColumnName Is Nothing) Then
                m_DescriptionColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("Description"))
            End If

            If (m_MetadataKeyColumnName Is Nothing) Then
                m_MetadataKeyColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("MetadataKey"))
            End If

            If (m_TypeIdColumnName Is Nothing) Then
                m_TypeIdColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("TypeID"))
            End If

            If (m_TypeKeyColumnName Is Nothing) Then
                m_TypeKeyColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("TypeVersionKey"))
            End If
            If (m_WorkspaceKeyColumnName Is Nothing) Then
                m_WorkspaceKeyColumnName = New Lazy(Of String)(Function() MetadataFieldLookup("WorkspaceKey"))
            End If


        End Sub

#End Region

#Region "Common methods for NON Composer components debug  "

        ''' <summary>
        ''' Called by Compare and UpdateMergeRowColumnValue with the differing column, this
        ''' instance's row and the other instance's row; rowHasChanged is False only for a row's
        ''' first differing column.
        ''' </summary>
        Protected MustOverride Sub AddComponentChangesToListForChangedRow(ByVal changes As List(Of ComponentChanges), ByVal columnName As String, ByVal currentRow As DataRow, ByVal foundRow As DataRow, ByVal rowHasChanged As Boolean)

        ''' <summary>
        ''' Called by Compare for a row of this instance with no counterpart in the other, and by
        ''' Merge for each row it copies into the other instance.
        ''' </summary>
        Protected MustOverride Sub AddComponentChangesToListForNewRow(ByVal changes As List(Of ComponentChanges), ByVal currentRow As DataRow)
        ''' <summary>
        ''' Writes only when the column exists, so optional role columns can be defaulted without
        ''' checks; a missing column is skipped without error.
        ''' </summary>
        Public Sub SetColumnValue(Of TValue)(ByVal row As DataRow, columnName As String, value As TValue)

            If (Me.DoesColumnExist(row, columnName)) Then
                row.Item(columnName) = value
            End If
        End Sub

        ''' <summary>
        ''' Only status 4 is changed, to Active; every other status is kept as copied.
        ''' </summary>
        Private Sub SetStatusCodeForMergedRow(ByVal row As DataRow)

            If (Convert.ToInt32(row.Item("statuscode_id")) = 4) Then
                row("statuscode_id") = Common.Enums.StatusCode.Active
            End If

        End Sub
        ''' <summary>
        ''' For each listed column that differs, logs the change and then copies the source value
        ''' into the merge row, which is also flagged merged and given the merge version id and the
        ''' source's checked_out_users_id. Returns True once any column differs, otherwise the
        ''' incoming flag.
        ''' </summary>
        Private Function UpdateMergeRowColumnValue(columns As IEnumerable(Of String), modifiedRow As DataRow, mergeRow As DataRow, mergedChanges As List(Of ComponentChanges),
                                                    productTypeVersionIdToMerge As Integer, rowHasChanged As Boolean) As Boolean
            For Each columnToMerge In columns
                ' Merge the columns by adding UPDATE if the column values are different.              
                If Not ColumnValuesAreEqual(modifiedRow.Item(columnToMerge), mergeRow.Item(columnToMerge)) Then
                    InitializeChangeList(mergedChanges)

                    AddComponentChangesToListForChangedRow(mergedChanges, columnToMerge, modifiedRow, mergeRow, rowHasChanged)
                    rowHasChanged = True

                    ' Writing after the log call matters: the entry is built while the merge row
                    ' still holds its old value, and copying first would make both rows equal at
                    ' that point.
                    mergeRow.Item(columnToMerge) = modifiedRow.Item(columnToMerge)
                    mergeRow.Item("row_merged") = True
                    mergeRow.Item("producttypeversion_id") = productTypeVersionIdToMerge
                    mergeRow.Item("checked_out_users_id") = modifiedRow.Item("checked_out_users_id")
                End If

            Next

            Return rowHasChanged
        End Function

#End Region


    End Class
End Namespace
