' Carries the single appraiser identifier for a LoadAppraiserDetails call.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAppraiserDetails
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' An AppraiserId of 0 is not emitted, and a missing member deserializes to 0, so sending 0
		''' and sending nothing look the same to the receiver.
		''' </summary>
		<DataMember(Name:="AppraiserId", EmitDefaultValue:=False)> Private m_AppraiserId As Integer

		''' <summary>
		''' Gets or sets the Appraiser Identifier value.
		''' </summary>
		Public Property AppraiserId() As Integer
			Get
				Return m_AppraiserId
			End Get
			Set(ByVal value As Integer)
				m_AppraiserId = value
			End Set
		End Property
	End Class
End Namespace
