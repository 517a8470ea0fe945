' Reports whether an UpdateReissue call reissued the transaction.
Imports System.Runtime.Serialization

Namespace ClaimsService.UpdateReissue
	<DataContract()> _
<KnownType(GetType(Common.Objects.Claims.Transaction.TransactionData))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The field backs the Reissued property but goes into the message under the name Success,
		''' and a False value is not emitted.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Reissued As Boolean

		''' <summary>
		''' Gets or sets the Reissued value.
		''' </summary>
		Public Property Reissued() As Boolean
			Get
				Return m_Reissued
			End Get
			Set(ByVal value As Boolean)
				m_Reissued = value
			End Set
		End Property
	End Class
End Namespace
