' Data contract returning one Objects.Claims.Assignment, exposed through a getter that creates the
' object on first read.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAssignment
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Data Members "

		<DataMember(Name := "Assignment", EmitDefaultValue := False)>
		Private m_Assignment As Objects.Claims.Assignment

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property Assignment() As Objects.Claims.Assignment
			Get
				' The getter never returns Nothing. Once it has stored a new empty Assignment,
				' that object is serialized instead of omitted.
				If m_Assignment Is Nothing Then m_Assignment = New Objects.Claims.Assignment
				Return m_Assignment
			End Get
			Set(ByVal value As Objects.Claims.Assignment)
				m_Assignment = value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
