' Defines the messages for loading transactions for one client, identified by ClientId; the
' response returns ClientTransactionView items in a collection that is created on first read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.LoadTransactions
	<DataContract()> _
		Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClientId", EmitDefaultValue:=False)> Private m_ClientId As Integer

		Public Property ClientId() As Integer
			Get
				Return m_ClientId
			End Get
			Set(ByVal value As Integer)
				m_ClientId = value
			End Set
		End Property

	End Class

	''' <summary>
	''' KnownType registers ClientTransactionView with the serializer for the collection elements.
	''' </summary>
	<KnownType(GetType(ClientTransactionView))> _
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Items has no setter, so the DataMember on this field is how the serializer fills the
		''' collection; the getter creates an empty one whenever the field is Nothing.
		''' </summary>
		<DataMember(Name:="Items", EmitDefaultValue:=False)> Private m_Items As InsCollection(Of ClientTransactionView)

		Public ReadOnly Property Items() As InsCollection(Of ClientTransactionView)
			Get
				If m_Items Is Nothing Then m_Items = New InsCollection(Of ClientTransactionView)
				Return m_Items
			End Get
		End Property

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadTransactions.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadTransactions.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
