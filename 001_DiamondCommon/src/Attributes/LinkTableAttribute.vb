' Describes a link table for a property: its table name, its primary key columns and any further
' field names, all fixed by the constructor.
Namespace Attributes
	''' <summary>
	''' AllowMultiple is True, so one property can carry several of these, one for each link table.
	''' </summary>
	<Serializable, AttributeUsage(AttributeTargets.Property, AllowMultiple:=True)> _
	Public Class LinkTableAttribute
		Inherits Attribute

		Private m_TableName As String
		Private m_PrimaryKey As String()
		Private m_FieldNames As String()

		Private Sub New()
			' not to be called
		End Sub

		Public Sub New(ByVal tableName As String, ByVal primaryKey As String(), ByVal ParamArray fieldNames As String())
			m_TableName = tableName
			m_PrimaryKey = primaryKey
			m_FieldNames = fieldNames
		End Sub

		Public ReadOnly Property TableName() As String
			Get
				Return m_TableName
			End Get
		End Property

		Public ReadOnly Property PrimaryKey() As String()
			Get
				Return m_PrimaryKey
			End Get
		End Property

		Public ReadOnly Property FieldNames() As String()
			Get
				Return m_FieldNames
			End Get
		End Property

	End Class
End Namespace
