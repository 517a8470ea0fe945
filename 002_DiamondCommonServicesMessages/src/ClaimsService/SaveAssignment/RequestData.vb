Imports System.Runtime.Serialization

Namespace ClaimsService.SaveAssignment
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		<DataMember(Name := "Assignment", EmitDefaultValue := False)>
		Private m_Assignment As Objects.Claims.Assignment

		''' <summary>
		''' The enum's zero value is omitted under EmitDefaultValue False and read back as zero by
		''' the receiver.
		''' </summary>
		<DataMember(Name := "SaveAttempt", EmitDefaultValue := False)>
		Private m_SaveAttempt As Enums.Claims.SaveAttempt

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property Assignment() As Objects.Claims.Assignment
			Get
				' This stores a new empty Assignment when none is set, so callers can fill fields
				' directly. That object is then sent.
				If m_Assignment Is Nothing Then m_Assignment = New Objects.Claims.Assignment
				Return m_Assignment
			End Get
			Set(ByVal value As Objects.Claims.Assignment)
				m_Assignment = value
			End Set
		End Property

		Public Property SaveAttempt() As Enums.Claims.SaveAttempt
			Get
				Return m_SaveAttempt
			End Get
			Set(ByVal value As Enums.Claims.SaveAttempt)
				m_SaveAttempt = value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
