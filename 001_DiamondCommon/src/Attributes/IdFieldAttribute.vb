Namespace Attributes
	''' <summary>
	''' Contains the Id field name that this object is dependant upon
	''' </summary>
	''' <remarks>
	''' Does not indicate the source of the attribute, some object will have it linked to itself
	''' however most objects like the insured are dependant upon the policy number.
	''' </remarks>
	<Serializable, AttributeUsage(AttributeTargets.Class, AllowMultiple:=False, Inherited:=True)> _
	Public Class IdFieldAttribute
		Inherits Attribute

		Private m_idFields As String()

		''' <summary>
		''' Only this constructor guarantees a non-null, empty array.
		''' </summary>
		Public Sub New()
			m_idFields = New String() {}
		End Sub

		''' <summary>
		''' Stores the array as given, so passing Nothing leaves IdFieldNames as Nothing.
		''' </summary>
		Public Sub New(ByVal idFieldNames As String())
			Me.New()
			m_idFields = idFieldNames
		End Sub

		Public Sub New(ByVal idFieldName As String)
			Me.New(New String() {idFieldName})
		End Sub

		''' <summary>
		''' Keeps the order given: idField1 comes first.
		''' </summary>
		Public Sub New(ByVal idField1 As String, ByVal idField2 As String)
			Me.New(New String() {idField1, idField2})
		End Sub

		''' <summary>
		''' Returns the stored array itself, so changes made by a caller affect this attribute.
		''' </summary>
		Public ReadOnly Property IdFieldNames() As String()
			Get
				Return m_idFields
			End Get
		End Property

	End Class
End Namespace
