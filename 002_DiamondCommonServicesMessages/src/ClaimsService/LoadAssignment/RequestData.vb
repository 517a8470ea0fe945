' Data contract holding one Int32 claim assignment id for a LoadAssignment call.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAssignment
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' An id of 0 is omitted under EmitDefaultValue False, so the receiver sees 0 either way.
		''' </summary>
		<DataMember(Name := "ClaimAssignmentId", EmitDefaultValue := False)>
		Private m_ClaimAssignmentId As Int32

		#End Region ' Data Members

		#Region " Data Properties "

		Public Property ClaimAssignmentId() As Int32
			Get
				Return m_ClaimAssignmentId
			End Get
			Set(ByVal value As Int32)
				m_ClaimAssignmentId = value
			End Set
		End Property

		#End Region ' Data Properties

    End Class
End Namespace
