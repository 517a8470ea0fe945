Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadToDoListMyTasksList
	''' <summary>
	''' The purpose of this class is to serve as a container for the parameters that determine which records will be returned and the order in which
	''' they will be returned.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits ToDoListRequestDataBase

		Public Sub New()
			MyBase.new()
		End Sub

	End Class

	<DataContract()> _
	Public Class DataItem
		Inherits ToDoListDataItemBase

		''' <summary>
		''' Adds no members. The response collection is typed to it.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	''' <summary>
	''' Registers this namespace's DataItem for the collection rows.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(DataItem))> _
	Public Class ResponseData
		Inherits ResponseDataBase
		'''<summary>	''' Collection of data items corresponding to the list of entities returned from the operation	'''</summary>
		<DataMember(Name:="DataItems", EmitDefaultValue:=False)> _
		Protected m_DataItems As InsCollection(Of DataItem)

		Public Sub New()
			MyBase.New()
		End Sub

		'Properties
		'''<summary>
		''' Collection of data items corresponding to the list of entities returned from the operation
		'''</summary>
		Public Property DataItems As InsCollection(Of DataItem)
			Get
				' Never returns Nothing. An absent collection is replaced by an empty one on first
				' read.
				If m_DataItems Is Nothing Then
					m_DataItems = New InsCollection(Of DataItem)()
				End If
				Return m_DataItems
			End Get
			Set(value As InsCollection(Of DataItem))
				m_DataItems = value
			End Set
		End Property

		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	''' <summary>
	''' The wrapper names form the wire contract.
	''' </summary>
	<MessageContract(WrapperName:="LoadToDoListMyTasksList.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadToDoListMyTasksList.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
