Imports System.Runtime.Serialization

Namespace ClaimsService.SendDCTask
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase
		
		#Region " Data Members "
		
		''' <summary>
		''' False is omitted, so a missing Received element reads as False.
		''' </summary>
		<DataMember(Name := "Received", EmitDefaultValue := False)> Private m_Received As Boolean 
		
		#End Region ' Data Members
		
		#Region " Data Properties "

		''' <summary>
		''' Gets or sets a value indicating whether [received].
		''' </summary>
		''' <value><c>true</c> if [received]; otherwise, <c>false</c>.</value>
		Public Property Received() As Boolean 
			Get
				Return m_Received
			End Get
			Set(ByVal value As Boolean)
				m_Received = value
			End Set
		End Property
		
		#End Region ' Data Properties
		
	End Class
End Namespace
