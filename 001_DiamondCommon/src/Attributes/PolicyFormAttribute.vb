' Marks a class with the name of a stored procedure, read back through
' PolicyFormLinkDeleteStoredProcedure; the private parameterless constructor means the name must
' be given when the attribute is applied.
Namespace Attributes
	<Serializable, AttributeUsage(AttributeTargets.Class, AllowMultiple:=False)> _
	Public Class PolicyFormAttribute
		Inherits Attribute

		Private m_PolicyFormLinkDeleteStoredProcedure As String

		Private Sub New()
            'do not allow calls to this default constructor
        End Sub

        Public Sub New(ByVal policyFormLinkDeleteStoredProcedure As String)
			m_PolicyFormLinkDeleteStoredProcedure = policyFormLinkDeleteStoredProcedure
		End Sub

		Public ReadOnly Property PolicyFormLinkDeleteStoredProcedure() As String
			Get
				Return m_PolicyFormLinkDeleteStoredProcedure
			End Get
		End Property

	End Class
End Namespace
