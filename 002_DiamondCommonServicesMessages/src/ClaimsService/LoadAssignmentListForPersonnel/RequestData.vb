Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAssignmentListForPersonnel
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' Zero is not sent, and the service sees zero, the Int32 default, either way.
		''' </summary>
		<DataMember(Name := "ClaimPersonnelId", EmitDefaultValue := False)> Private m_ClaimPersonnelId As Int32

		#End Region ' Data Members

		#Region " Data Properties "

		''' <summary>
		''' Gets or sets the claim personnel ID.
		''' </summary>
		''' <value>The claim personnel ID.</value>
		Public Property ClaimPersonnelId() As Int32 
			Get
				Return m_ClaimPersonnelId
			End Get
			Set(ByVal value As Int32 )
				m_ClaimPersonnelId = value
			End Set
		End Property

		#End Region ' Data Properties

	End Class
End Namespace
