Namespace Attributes
    ''' <summary>
    ''' Attribute used to control how the class is presented in the configuration is available for configuration
    ''' </summary>
    <Serializable()> _
    <AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
    Public Class DataTableAttribute
        Inherits System.Attribute
        'declarations and properties
        Private m_ConnectionName As String 'name of the default connection stored via configuration
        Private m_AutoIncColumn As String 'if needed, primary key column will be autoincrement
        Private m_TableName As String
        Private m_PrimaryKey As String()
        ''' <summary>
        ''' The name of the table. TableAttribute sets it to the table part of a "schema.table" name.
        ''' </summary>
        Public Property TableName() As String
            Get
                Return m_TableName
            End Get
            Protected Set(value As String)
                m_TableName = value
            End Set
        End Property
        ''' <summary>
        ''' The names of the primary key fields.
        ''' </summary>
        Public ReadOnly Property PrimaryKey() As String()
            Get
                Return m_PrimaryKey
            End Get
        End Property

        Public ReadOnly Property ConnectionName() As String
            Get
                Return m_ConnectionName
            End Get
        End Property
        Public ReadOnly Property AutoIncColumn() As String
            Get
                Return m_AutoIncColumn
            End Get
        End Property

        Private Sub New()
        End Sub
        ''' <summary>
        ''' Names are lowered before comparing, so any casing of connection_company is mapped to
        ''' Connection_Diamond. A Nothing connection name throws here.
        ''' </summary>
        Public Sub New(ByVal connectionName As String, ByVal tableName As String, ByVal autoIncColumn As String, ByVal ParamArray primaryKey() As String)
            'for name migration purposes
            If connectionName.ToLower = "connection_company" Then
                connectionName = "Connection_Diamond"
            End If
            m_ConnectionName = connectionName
            m_TableName = tableName
            ' With no key names passed, PrimaryKey is an empty array, not Nothing.
            m_PrimaryKey = primaryKey
            m_AutoIncColumn = autoIncColumn
        End Sub
        Public ReadOnly Property HasAutoIncColumn() As Boolean
            Get
                ' Both Nothing and an empty string mean there is no auto-increment column.
                Return Not String.IsNullOrEmpty(m_AutoIncColumn)
            End Get
        End Property

    End Class
End Namespace
