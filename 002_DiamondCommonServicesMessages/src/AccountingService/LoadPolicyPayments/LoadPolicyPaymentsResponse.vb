' Shapes the LoadPolicyPayments reply, in which ResponseData holds the pay-queue records in
' PayQueueRecords. The constructor starts the collection empty, so replies built on the server
' write it whether or not it has items, unless a setter assigns Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Accounting

Namespace AccountingService.LoadPolicyPayments

	''' <summary>
	''' LoadPolicyPayments Response
	''' </summary>
	<MessageContract(WrapperName:="LoadPolicyPayments.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

	''' <summary>
	''' LoadPolicyPayments Response Data
	''' </summary>
	<DataContract()>
	<KnownType(GetType(Diamond.Common.Objects.Accounting.PayQueue))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' This constructor is not run during deserialization, so a client receiving a reply
		''' without PayQueueRecords sees Nothing here, not an empty collection.
		''' </summary>
		Public Sub New()
			m_PayQueueRecords = New Objects.InsCollection(Of Objects.Accounting.PayQueue)
		End Sub

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="PayQueueRecords", EmitDefaultValue:=False)> _
		Private m_PayQueueRecords As Objects.InsCollection(Of Objects.Accounting.PayQueue)


		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property PayQueueRecords() As Objects.InsCollection(Of Objects.Accounting.PayQueue)
			Get
				Return m_PayQueueRecords
			End Get
			Set(ByVal value As Objects.InsCollection(Of Objects.Accounting.PayQueue))
				' Accepts Nothing, which then drops the member from the next serialized reply.
				m_PayQueueRecords = value
			End Set
		End Property

	End Class
End Namespace
