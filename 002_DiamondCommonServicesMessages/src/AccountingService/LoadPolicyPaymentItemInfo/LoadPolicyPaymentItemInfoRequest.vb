' Builds the LoadPolicyPaymentItemInfo request, which sends a single integer,
' AccountingPayQueueId.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadPolicyPaymentItemInfo

	''' <summary>
	''' LoadPolicyPaymentItemInfo Request
	''' </summary>
	<MessageContract(WrapperName:="LoadPolicyPaymentItemInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' LoadPolicyPaymentItemInfo Request Data
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="AccountingPayQueueId", EmitDefaultValue:=False)> _
		Private m_AccountingPayQueueId As Integer
		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property AccountingPayQueueId() As Integer
			Get
				' An id of 0 is the Integer default and is omitted from the message. The receiver
				' then reads 0 as well, so leaving the id unset and setting it to 0 look the same.
				Return m_AccountingPayQueueId
			End Get
			Set(ByVal value As Integer)
				m_AccountingPayQueueId = value
			End Set
		End Property
	End Class
End Namespace
