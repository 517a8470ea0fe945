' Attribute for a single property holding a column name, given once to the constructor and
' replaceable afterwards through the Column setter.
Namespace Attributes
	<Serializable, AttributeUsage(AttributeTargets.Property, AllowMultiple:=False)> _
	Public Class EntityRefAttribute
		Inherits Attribute

		Private m_Column As String

		Private Sub New()
            'do not allow calls to this default constructor
        End Sub

        Public Sub New(ByVal column As String)
			m_Column = column
		End Sub

		Public Property Column() As String
			Get
				Return m_Column
			End Get
			Set(ByVal value As String)
				m_Column = value
			End Set
		End Property

	End Class
End Namespace
