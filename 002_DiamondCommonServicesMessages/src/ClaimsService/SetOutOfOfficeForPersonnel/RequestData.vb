Imports System.Runtime.Serialization

Namespace ClaimsService.SetOutOfOfficeForPersonnel
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		#Region " Data Members "

		''' <summary>
		''' A zero personnel id is not sent and arrives as zero.
		''' </summary>
		<DataMember(Name := "ClaimPersonnelId", EmitDefaultValue := False)> Private m_ClaimPersonnelId As Int32
		''' <summary>
		''' False is omitted but still read as False, so clearing the flag works without the
		''' element.
		''' </summary>
		<DataMember(Name := "OutOfOffice", EmitDefaultValue := False)> Private m_OutOfOffice As Boolean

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

		''' <summary>
		''' Gets or sets a value indicating whether [out of office].
		''' </summary>
		''' <value><c>true</c> if [out of office]; otherwise, <c>false</c>.</value>
		Public Property OutOfOffice() As Boolean 
			Get
				Return m_OutOfOffice
			End Get
			Set(ByVal value As Boolean )
				m_OutOfOffice = value
			End Set
		End Property

		#End Region ' Data Properties

	End Class
End Namespace
