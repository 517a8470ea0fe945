' Shapes the LoadPolicyPaymentItemInfo reply, carrying one PayQueue and one Policy object under
' those names. The constructor fills both with new, empty objects, so a server-built reply writes
' both members unless code sets them to Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Accounting
Imports Diamond.Common.Objects.Policy

Namespace AccountingService.LoadPolicyPaymentItemInfo

	''' <summary>
	''' LoadPolicyPaymentItemInfo Response
	''' </summary>
	<MessageContract(WrapperName:="LoadPolicyPaymentItemInfo.Response")> 
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

	''' <summary>
	''' LoadPolicyPaymentItemInfo Response Data
	''' </summary>
	<DataContract()>
	<KnownType(GetType(PayQueue))>
	<KnownType(GetType(Policy))>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Deserialization does not run this constructor, so on the client an absent PayQueue or
		''' Policy member reads back as Nothing.
		''' </summary>
		Public Sub New()
			m_PayQueue = New PayQueue()
			m_Policy = New Policy()
		End Sub
		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************
		<DataMember(Name:="PayQueue", EmitDefaultValue:=False)> _
		Private m_PayQueue As PayQueue

		<DataMember(Name:="Policy", EmitDefaultValue:=False)> _
		Private m_Policy As Policy

		' ***********************************************
		' * Public Properties The Service Contract can Use
		' ***********************************************
		Public Property PayQueue() As PayQueue
			Get
				' No lazy creation: the getter returns whatever the constructor, a setter or
				' deserialization left in the field.
				Return m_PayQueue
			End Get
			Set(ByVal value As PayQueue)
				m_PayQueue = value
			End Set
		End Property

		Public Property Policy() As Policy
			Get
				Return m_Policy
			End Get
			Set(ByVal value As Policy)
				m_Policy = value
			End Set
		End Property
	End Class
End Namespace
