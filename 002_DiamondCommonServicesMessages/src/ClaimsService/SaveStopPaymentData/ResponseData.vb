Imports System.Runtime.Serialization

Namespace ClaimsService.SaveStopPaymentData
	''' <summary>
	''' Success is omitted from the wire when it is False, so a missing element reads as False.
	''' </summary>
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Success or failure of saving StopPaymentData.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_success As Boolean = False

		''' <summary>
		''' Gets or sets value if Stop Payment Data was saved properly. 
		''' </summary>
		Public Property Success() As Boolean
			Get
				Return m_success
			End Get
			Set(ByVal value As Boolean)
				m_success = value
			End Set
		End Property
	End Class
End Namespace
