Imports System.Reflection

Namespace Attributes
    ''' <summary>
    ''' The attribute specifies the stored procedure used to select the main data in a  persistent object.
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
    Public Class DataSelectAttribute
        Inherits System.Attribute

        '************
        'Declarations and properties
        '************
        Protected m_ResultsetOrder As Integer
        ''' <summary>
        ''' Only one DataSelect attribute is allowed per class, so each class has a single select
        ''' procedure and database.
        ''' </summary>
        Protected m_DataBase As String 'Startupcode.DatabaseName
        Protected m_LoadCommandText As String 'stored procedure name

        ''' <summary>
        ''' The name of the stored procedure
        ''' </summary>
        Public ReadOnly Property LoadCommandText() As String
            Get
                Return m_LoadCommandText
            End Get
        End Property
        ''' <summary>
        ''' The name of the database
        ''' </summary>
        Public ReadOnly Property DataBase() As String
            Get
                Return m_DataBase
            End Get
        End Property
        ''' <summary>
        ''' gets the order of the result sets which are returned
        ''' </summary>
        Public ReadOnly Property ResultsetOrder() As Integer
            Get
                Return m_ResultsetOrder
            End Get
        End Property

        '************
        'Constructors
        '************

        ''' <summary>
        ''' Default constructor
        ''' </summary>
        Private Sub New()
        End Sub
        ''' <summary>
        ''' Constructor to resultset order
        ''' </summary>
        Public Sub New(ByVal dataBase As String, ByVal loadCommandText As String, ByVal resultsetOrder As Integer)
            'assign incoming values
            m_LoadCommandText = loadCommandText
            ' The resultset order is stored without any range check.
            m_DataBase = dataBase
            m_ResultsetOrder = resultsetOrder
        End Sub
        ''' <summary>
        ''' In the two-argument form the resultset order is fixed at 0.
        ''' </summary>
        Public Sub New(ByVal dataBase As String, ByVal loadCommandText As String)
            'assign incoming values
            m_LoadCommandText = loadCommandText
            m_DataBase = dataBase
            m_ResultsetOrder = 0
        End Sub
    End Class

    ''' <summary>
    ''' Assigned to classes, it specifies which tables should be loaded during a database load event.
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=True)> _
    Public Class DataLoaderAttribute
        Inherits System.Attribute

        '************
        'Declarations and properties
        '************
        Protected m_Order As Integer
        ''' <summary>
        ''' AllowMultiple is True, so one class can list several loaders, each with its own table,
        ''' procedure and order.
        ''' </summary>
        Protected m_LoadCommandText As String 'stored procedure name
        Protected m_DataBase As String 'Startupcode.DatabaseName
        Protected m_Table As String
        Protected m_Perspective As String


        Public ReadOnly Property LoadCommandText() As String
            Get
                Return m_LoadCommandText
            End Get
        End Property

        Public ReadOnly Property Table() As String
            Get
                Return m_Table
            End Get
        End Property

        Public ReadOnly Property Perspective() As String
            Get
                Return m_Perspective
            End Get
        End Property

        ''' <summary>
        ''' The name of the database
        ''' </summary>
        Public ReadOnly Property DataBase() As String
            Get
                Return m_DataBase
            End Get
        End Property

        ''' <summary>
        ''' The order in which to apply the database transactions
        ''' </summary>
        Public ReadOnly Property Order() As Integer
            Get
                Return m_Order
            End Get
        End Property

        '************
        'Constructors
        '************

        Public Sub New()
        End Sub

        ''' <summary>
        ''' In the table-only form, LoadCommandText stays Nothing and Order stays 0. Perspective is
        ''' set to an empty string, which Equals and GetHashCode treat the same as Nothing.
        ''' </summary>
        Public Sub New(ByVal dataBase As String, ByVal table As String)
            'assign incoming values
            m_DataBase = dataBase
            m_Table = table
            m_Perspective = String.Empty
        End Sub
        ''' <summary>
        ''' Perspective is stored as given. A non-empty value becomes the sole basis of equality.
        ''' </summary>
        Public Sub New(ByVal dataBase As String, ByVal table As String, ByVal loadCommandText As String, ByVal order As Integer, ByVal perspective As String)
            'assign incoming values
            m_LoadCommandText = loadCommandText
            m_DataBase = dataBase
            m_Order = order
            m_Perspective = perspective
            m_Table = table
        End Sub
        ''' <summary>
        ''' This is the same as the five-argument form with an empty Perspective.
        ''' </summary>
        Public Sub New(ByVal dataBase As String, ByVal table As String, ByVal loadCommandText As String, ByVal order As Integer)
            'assign incoming values
            m_LoadCommandText = loadCommandText
            m_DataBase = dataBase
            m_Order = order
            m_Perspective = String.Empty
            m_Table = table
        End Sub

        ''' <summary>
        ''' Equality has two modes. With a non-empty Perspective, two loaders of the same type are
        ''' equal when their perspectives match by ordinal, case-sensitive comparison, whatever
        ''' their table, procedure or order. Otherwise the base Attribute comparison of all fields
        ''' decides.
        ''' </summary>
        Public Overrides Function Equals(ByVal obj As Object) As Boolean
            If obj Is Nothing Then Return False
            ' An exact type match is required, so a subclass instance never equals a
            ' DataLoaderAttribute. This check also guarantees the cast below succeeds.
            If Not Me.GetType.Equals(obj.GetType) Then Return False
            ' The mode depends only on this instance's Perspective. The other object's Perspective
            ' is not looked at to choose it.
            If Not String.IsNullOrEmpty(m_Perspective) Then
                Return m_Perspective.Equals(CType(obj, DataLoaderAttribute).Perspective)
            End If

            Return MyBase.Equals(obj)
        End Function

        ''' <summary>
        ''' Kept in step with Equals: instances that are equal by Perspective hash the same, because
        ''' only the perspective string is hashed.
        ''' </summary>
        Public Overloads Overrides Function GetHashCode() As Integer
            If Not String.IsNullOrEmpty(m_Perspective) Then
                Return m_Perspective.GetHashCode
            End If

            Return MyBase.GetHashCode
        End Function
    End Class

    ''' <summary>
    ''' The attribute is applied to fields and specifies how those fields should be mapped to the database
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Field, AllowMultiple:=False)> _
    <DebuggerDisplay("{DebuggerDisplayValue,nq}")> _
    Public Class DataFieldAttribute
        Inherits System.Attribute

        '************
        'Declarations and properties
        '************

        Public ReadOnly Property FieldName As String ' Name used in the table
        Public ReadOnly Property LoadOnly As Boolean ' Only load from database, do not save
        Public Property IsMasterEntity As Boolean ' The column belongs to the master entity the row links to

        ''' <summary>
        ''' This property is private and referenced by name from the DebuggerDisplay attribute,
        ''' where nq shows the text without quotes. Renaming it without updating that string breaks
        ''' the debugger display.
        ''' </summary>
        Private ReadOnly Property DebuggerDisplayValue As String
            Get
                Return $"{FieldName}, Load Only = {LoadOnly}"
            End Get
        End Property

        '************
        'Constructors
        '************
        Private Sub New()
        End Sub


        ''' <summary>
        ''' FieldName is the column name in the table. It is stored without a check, so Nothing is
        ''' accepted.
        ''' </summary>
        Public Sub New(ByVal fieldName As String)
            'assign incoming value
            Me.FieldName = fieldName
            Me.LoadOnly = False
        End Sub

        ''' <summary>
        ''' Chains to the single-argument form, which sets LoadOnly to False first. The assignment
        ''' below then overrides it.
        ''' </summary>
        Public Sub New(ByVal fieldName As String,
                       ByVal loadOnly As Boolean)
            Me.New(fieldName)
            Me.LoadOnly = loadOnly
        End Sub
    End Class

    ''' <summary>
    ''' The attribute specifies which fields in the table should be stored in database.
    ''' </summary>
    <Serializable()> _
    <DebuggerStepThrough()> _
    <AttributeUsage(AttributeTargets.All, AllowMultiple:=True, Inherited:=False)> _
    Public Class ASDataFieldAttribute
        Inherits System.Attribute

        '************
        'Declarations and properties
        '************
        Protected m_sTableName As String
        ''' <summary>
        ''' AllowMultiple is True and Inherited is False. One member may map to several tables or
        ''' fields, and derived types or overrides do not inherit these mappings.
        ''' </summary>
        Protected m_sFieldName As String
        Protected m_enModifiers As DataFieldModifiers
        Protected m_typ As Type

        ''' <summary>
        ''' The data field's table name
        ''' </summary>
        ''' <remarks>This property is used to group multiple ASDataField attributes into a table from which values are loaded and to which values are saved in a datastore.</remarks>
        Public ReadOnly Property TableName() As String
            Get
                Return m_sTableName
            End Get
        End Property

        ''' <summary>
        ''' The name of the field.
        ''' </summary>
        ''' <remarks>This value is used both to populate insurable object properties and to retrieve data from and store data to a data store.</remarks>
        Public ReadOnly Property FieldName() As String
            Get
                Return m_sFieldName
            End Get
        End Property

        ''' <summary>
        ''' The modifiers for this field.
        ''' </summary>
        Public ReadOnly Property Modifiers() As DataFieldModifiers
            Get
                Return m_enModifiers
            End Get
        End Property

        ''' <summary>
        ''' The data type of the field.
        ''' </summary>
        Public ReadOnly Property FieldType() As Type
            Get
                Return m_typ
            End Get
        End Property

        ''' <summary>
        ''' Returns a boolean value indicating whether the given modifier is set on this field.
        ''' </summary>
        Public ReadOnly Property ContainsModifier(ByVal enModify As DataFieldModifiers) As Boolean
            Get
                ' True only when every flag in enModify is set. A value with no bits set always
                ' gives True.
                If (m_enModifiers And enModify) = enModify Then
                    Return True
                Else
                    Return False
                End If
            End Get
        End Property

        '************
        'Constructors
        '************

        Public Sub New()
        End Sub
        ''' <summary>
        ''' Table name, field name and type are stored as given. Modifiers defaults to
        ''' DataFieldModifiers.None.
        ''' </summary>
        Public Sub New(sTableName As String, ByVal sFieldName As String, typ As Type, Optional ByVal enModifiers As DataFieldModifiers = DataFieldModifiers.None)
            MyBase.New()

            'reset values
            m_sTableName = sTableName
            m_sFieldName = sFieldName
            m_enModifiers = enModifiers
            m_typ = typ
        End Sub
        ''' <summary>
        ''' Takes the field name and type from the reflected field, so fld must not be Nothing.
        ''' </summary>
        Public Sub New(ByVal sTableName As String, fld As Reflection.FieldInfo, Optional ByVal enModifiers As DataFieldModifiers = DataFieldModifiers.None)
            LoadForFieldInfo(sTableName, fld, enModifiers)
        End Sub

        ''' <summary>
        ''' Creates a matching column for a given attribute.
        ''' </summary>
        ''' <remarks>
        ''' This function is used to create a database table. Whether the column is actually created is
        ''' dependent on the database settings.
        ''' </remarks>
        Public Sub MakeColumn(ByVal ds As System.Data.DataSet)
            ' Builds or extends the schema in ds to match this attribute. Existing tables and
            ' columns are reused and never altered, so repeating the call for the same attribute
            ' has no further effect.
            Dim dt As System.Data.DataTable
            Dim col As System.Data.DataColumn
            Dim cols() As DataColumn

            'make sure we even need to check for
            'a column in the associated table
            If (m_enModifiers And DataFieldModifiers.Exclude) = DataFieldModifiers.Exclude Then
                ' Excluded fields return before the lookup, so they neither add a column nor
                ' create their table.
                Return
            End If

            'get table
            dt = ds.Tables(m_sTableName)
            ' The DataSet indexer returns Nothing for an unknown name, which causes an empty table
            ' with that name to be created.
            If dt Is Nothing Then
                'table doesn't exist, add it
                dt = ds.Tables.Add(m_sTableName)
            End If

            'get table column object and if not exists
            'add it
            If dt.Columns(m_sFieldName) Is Nothing Then
                ' Only a newly added column gets a type and key membership. A column that already
                ' exists keeps its type and is not added to the key.
                col = dt.Columns.Add(m_sFieldName)

                'set table column object properties
                With col
                    ' The column is added untyped and then given the field's type.
                    .DataType = m_typ
                End With

                'now try to set the column's primary key property
                If (m_enModifiers And DataFieldModifiers.PrimaryKey) = DataFieldModifiers.PrimaryKey Then
                    ' Composite keys are built one column at a time: each key field appends itself
                    ' to whatever key the table already has.
                    cols = dt.PrimaryKey

                    'make sure there's an existing key
                    'if not just create it

                    If cols Is Nothing Then
                        ReDim cols(0)
                        cols(0) = col
                        dt.PrimaryKey = cols
                    Else
                        'prim key already exists on table
                        'so make sure this field is included
                        'resize the array by one so that this
                        'field is in the key (it may not yet be)
                        Dim nIdxCol As Integer

                        'loop through existing primary key
                        '* find position or end of array *
                        For nIdxCol = 0 To cols.Length - 1
                            ' If the loop finishes without a match, nIdxCol ends at cols.Length,
                            ' one past the last index. The test below relies on that.
                            If cols(nIdxCol).ColumnName = m_sFieldName Then
                                'found this column
                                Exit For
                            End If
                        Next

                        'see if we found the migrating column name
                        'increase the array by one and add it
                        If nIdxCol > cols.Length - 1 Then
                            ' Grows the key by one slot. With a two-column key, ReDim Preserve
                            ' cols(2) gives length 3 and the new column goes at index 2.
                            ' Reassigning PrimaryKey replaces the whole key, including its unique
                            ' constraint.
                            ReDim Preserve cols(cols.Length)
                            cols(cols.Length - 1) = col

                            'assign back to table object
                            dt.PrimaryKey = cols
                        End If
                    End If
                End If
            End If
        End Sub


        ''' <summary>
        ''' Overwrites all four values. The table name comes from the caller, while field name and
        ''' type come from the reflected field, so renaming the field renames the mapped column.
        ''' </summary>
        Public Sub LoadForFieldInfo(ByVal sTableName As String, ByVal fld As Reflection.FieldInfo, Optional ByVal enModifiers As DataFieldModifiers = DataFieldModifiers.None)
            'get information for table
            Me.m_sTableName = sTableName

            'reset local pointer to field attribute
            m_sFieldName = fld.Name
            m_typ = fld.FieldType
            m_enModifiers = enModifiers
        End Sub
    End Class

    ''' <summary>
    ''' The attribute defines which fields in an insurable object should be treated as actual Insurable objects and
    ''' saved (or loaded) to (from) the database separately.
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.All, AllowMultiple:=False, Inherited:=True)> _
    Public Class ASCollectionAttribute
        Inherits System.Attribute

        'declarations
        Protected m_typ As Type
        Protected m_sChildNodeName As String
        Protected m_sKeyField As String

        'properties
        Public ReadOnly Property CollectionType() As Type
            Get
                Return m_typ
            End Get
        End Property
        Public ReadOnly Property ChildNodeName() As String
            Get
                ' An empty or Nothing node name falls back to the type name, because VB string
                ' comparison treats Nothing as an empty string.
                If m_sChildNodeName = "" Then
                    Return m_typ.Name
                Else
                    Return m_sChildNodeName
                End If
            End Get
        End Property
        ''' <summary>
        ''' KeyFieldName is the only value settable after construction, so named arguments in the
        ''' attribute usage can replace it.
        ''' </summary>
        Public Property KeyFieldName() As String
            Get
                Return m_sKeyField
            End Get
            Set(ByVal Value As String)
                m_sKeyField = Value
            End Set
        End Property

        'constructors
        Private Sub New()
            MyBase.New()
        End Sub
        ''' <summary>
        ''' Every public path runs through here. The type must be assignable to IInsObject. Anything
        ''' else, including Nothing, ends in an exception, so the attribute cannot be built for
        ''' other types.
        ''' </summary>
        Private Sub New(ByVal typ As Type)
            MyBase.New()

            'based on passed type, check to see if it
            'is an asobject so it can be saved recursively
            If GetType(Diamond.Common.Objects.Interfaces.IInsObject).IsAssignableFrom(typ) Then

                'reset values
                m_typ = typ
                m_sChildNodeName = m_typ.Name
                m_sKeyField = ""
            Else
                'throw exception
                Throw New Exception("AS collections can only be implemented with objects implementing IASObject!")
            End If
        End Sub
        Private Sub New(ByVal typ As Type, ByVal sChildNodeName As String)
            Me.New(typ)

            'reset values
            m_sChildNodeName = sChildNodeName
        End Sub
        ''' <summary>
        ''' This is the only public constructor. It chains through the private ones, so the type
        ''' check always runs before the node name and key field are stored.
        ''' </summary>
        Public Sub New(ByVal typ As Type, ByVal sChildNodeName As String, ByVal keyField As String)
            Me.New(typ, sChildNodeName)

            'reset values
            m_sKeyField = keyField
        End Sub
    End Class
End Namespace
