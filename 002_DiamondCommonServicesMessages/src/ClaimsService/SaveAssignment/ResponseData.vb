' Data contract returning the saved Objects.Claims.Assignment and a Success flag. The assignment
' is created on first read of its property.
Imports System.Runtime.Serialization

Namespace ClaimsService.SaveAssignment
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		#Region " Data Members "

		<DataMember(Name := "Assignment", EmitDefaultValue := False)>
		Private m_Assignment As Objects.Claims.Assignment

		''' <summary>
		''' A False flag is left off the message and reads as False when absent.
		''' </summary>
		<DataMember(Name := "Success", EmitDefaultValue := False)>
		Private m_Success As Boolean

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property Assignment() As Objects.Claims.Assignment
			Get
				' The getter never returns Nothing. Reading it before serialization causes an
				' empty Assignment to be sent instead of omitted.
				If m_Assignment Is Nothing Then m_Assignment = New Objects.Claims.Assignment
				Return m_Assignment
			End Get
			Set(ByVal value As Objects.Claims.Assignment)
				m_Assignment = value
			End Set
		End Property

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
