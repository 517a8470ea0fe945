Namespace Attributes
	''' <summary>
	''' Marks a child collection field: the type of its items and the name of the item property
	''' that holds the parent's key (for example NotesTypeId on the links of a NotesType).
	''' </summary>
	<Serializable, AttributeUsage(AttributeTargets.Field Or AttributeTargets.Property, AllowMultiple:=False, Inherited:=True)>
	Public Class ChildAttribute
		Inherits Attribute

		Private ReadOnly m_ChildType As Type
		Private ReadOnly m_ParentKeyPropertyName As String

		Public Sub New(ByVal childType As Type, ByVal parentKeyPropertyName As String)
			m_ChildType = childType
			m_ParentKeyPropertyName = parentKeyPropertyName
		End Sub

		Public ReadOnly Property ChildType() As Type
			Get
				Return m_ChildType
			End Get
		End Property

		Public ReadOnly Property ParentKeyPropertyName() As String
			Get
				Return m_ParentKeyPropertyName
			End Get
		End Property

	End Class
End Namespace
