Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadToDoListPendingCancellations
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

		<DataField("cancel_date")> _
		<DataMember(Name:="CancelDate", EmitDefaultValue:=False)> _
		Protected m_CancelDate As DateTime = #1/1/1800#

		<DataField("odencancel_date")> _
		<DataMember(Name:="OdenCancelDate", EmitDefaultValue:=False)> _
		Protected m_OdenCancelDate As DateTime = #1/1/1800#

		<DataField("legalcancelnotice")> _
		<DataMember(Name:="LegalCancelNotice", EmitDefaultValue:=False)> _
		Protected m_LegalCancelNotice As Int32

		<DataField("legalcancel_date")> _
		<DataMember(Name:="LegalCancelDate", EmitDefaultValue:=False)> _
		Protected m_LegalCancelDate As DateTime = #1/1/1800#

		<DataField("cancelled")> _
		<DataMember(Name:="Cancelled", EmitDefaultValue:=False)> _
		Protected m_Cancelled As Int32

		<DataField("print_guid")> _
		<DataMember(Name:="PrintGuid", EmitDefaultValue:=False)> _
		Protected m_PrintGuid As String

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property CancelDate As DateTime
			Get
				Return m_CancelDate
			End Get
			Set(value As DateTime)
				m_CancelDate = value
			End Set
		End Property

		Public Property OdenCancelDate As DateTime
			Get
				Return m_OdenCancelDate
			End Get
			Set(value As DateTime)
				m_OdenCancelDate = value
			End Set
		End Property

		Public Property LegalCancelNotice As Int32
			Get
				Return m_LegalCancelNotice
			End Get
			Set(value As Int32)
				m_LegalCancelNotice = value
			End Set
		End Property

		Public Property LegalCancelDate As DateTime
			Get
				Return m_LegalCancelDate
			End Get
			Set(value As DateTime)
				m_LegalCancelDate = value
			End Set
		End Property

		Public Property Cancelled As Int32
			Get
				Return m_Cancelled
			End Get
			Set(value As Int32)
				m_Cancelled = value
			End Set
		End Property

		Public Property PrintGuid As String
			Get
				Return m_PrintGuid
			End Get
			Set(value As String)
				m_PrintGuid = value
			End Set
		End Property

		''' <summary>
		''' A blank print guid is dropped from the message; the hooks that run after serialization
		''' and after deserialization make it String.Empty rather than Nothing in memory.
		''' </summary>
		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_PrintGuid)) Then
				m_PrintGuid = Nothing
			End If
		End Sub

		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_PrintGuid Is Nothing) Then
				m_PrintGuid = String.Empty
			End If
		End Sub

		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_PrintGuid Is Nothing) Then
				m_PrintGuid = String.Empty
			End If
		End Sub

	End Class

	''' <summary>
	''' KnownType lets the serializer resolve DataItem entries in the collection.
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
				' Creates the collection on first read, so building a response can start adding
				' rows at once. The serializer reads the field directly, so a collection that was
				' never touched stays Nothing and is omitted.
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

	<MessageContract(WrapperName:="LoadToDoListPendingCancellations.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadToDoListPendingCancellations.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
