Namespace Attributes
	''' <summary>
	''' The definition field is used by the composer tool
	''' </summary>
	<Serializable, AttributeUsage(AttributeTargets.Class Or AttributeTargets.Property Or AttributeTargets.Field, AllowMultiple:=False, Inherited:=True)> _
	Public Class DefinitionAttribute
		Inherits Attribute

		Private m_definition As String

		''' <summary>
		''' Private so that a definition string must always be given.
		''' </summary>
		Private Sub New()
            'do not let this default constructor get called
        End Sub

        Public Sub New(ByVal definition As String)
			m_definition = definition
		End Sub

		Public ReadOnly Property Definition() As String
			Get
				Return m_definition
			End Get
		End Property

	End Class
End Namespace
