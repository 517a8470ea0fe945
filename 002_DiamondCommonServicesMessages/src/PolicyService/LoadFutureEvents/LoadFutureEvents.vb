' Defines the wire contracts for loading future events: DataItem carries one event's fields,
' ResponseData carries a collection of them, and Request and Response bind the shared generic
' message bases to payload types under fixed wrapper names. DataItem keeps its string fields empty
' rather than null for code that uses the object, while empty or whitespace-only strings are left
' out of the payload. Its hooks run in a fixed order: OnSerializing then OnSerialized on the
' sending side, and OnDeserialized on the receiving side.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace PolicyService.LoadFutureEvents
	''' <summary>
	''' The properties that wrap private fields carry no DataMember themselves; the fields do, so a
	''' new field of this kind needs its own DataMember to be sent.
	''' </summary>
	<Serializable()> _
	<DataContract()> _
	Public Class DataItem
		Inherits Diamond.Common.Objects.InsObject

		''' <summary>
		''' With EmitDefaultValue False, 0 in an Integer member, Date.MinValue in a Date member and
		''' Nothing in a String member are left out of the payload.
		''' </summary>
		<DataMember(Name:="FutureEventsNum", EmitDefaultValue:=False)> Private m_FutureEventsNum As Integer
		<DataMember(Name:="Username", EmitDefaultValue:=False)> Private m_Username As String
		<DataMember(Name:="FutureEventsTypeDscr", EmitDefaultValue:=False)> Private m_FutureEventsTypeDscr As String
		<DataMember(Name:="FutureEventsTypeId", EmitDefaultValue:=False)> Private m_FutureEventsTypeId As Integer
		<DataMember(Name:="RollDate", EmitDefaultValue:=False)> Private m_RollDate As Date
		<DataMember(Name:="TransactionDate", EmitDefaultValue:=False)> Private m_TransactionDate As Date
		<DataMember(Name:="TransactionRemark", EmitDefaultValue:=False)> Private m_TransactionRemark As String
		<DataMember(Name:="TransactionReason", EmitDefaultValue:=False)> Private m_TransactionReason As String
		<DataMember(Name:="TransactionSource", EmitDefaultValue:=False)> Private m_TransactionSource As String
		<DataMember(Name:="SomeId", EmitDefaultValue:=False)> Private m_SomeId As Integer
		<DataMember(Name:="SomeString", EmitDefaultValue:=False)> Private m_SomeString As String
		<DataMember(Name:="SomeDate", EmitDefaultValue:=False)> Private m_SomeDate As Date

		Public Property FutureEventsNum() As Integer
			Get
				Return m_FutureEventsNum
			End Get
			Set(ByVal value As Integer)
				m_FutureEventsNum = value
			End Set
		End Property

		Public Property Username() As String
			Get
				Return m_Username
			End Get
			Set(ByVal value As String)
				m_Username = value
			End Set
		End Property

		Public Property FutureEventsTypeDscr() As String
			Get
				Return m_FutureEventsTypeDscr
			End Get
			Set(ByVal value As String)
				m_FutureEventsTypeDscr = value
			End Set
		End Property

		Public Property FutureEventsTypeId() As Integer
			Get
				Return m_FutureEventsTypeId
			End Get
			Set(ByVal value As Integer)
				m_FutureEventsTypeId = value
			End Set
		End Property

		Public Property RollDate() As Date
			Get
				Return m_RollDate
			End Get
			Set(ByVal value As Date)
				m_RollDate = value
			End Set
		End Property

		Public Property TransactionDate() As Date
			Get
				Return m_TransactionDate
			End Get
			Set(ByVal value As Date)
				m_TransactionDate = value
			End Set
		End Property

		Public Property TransactionRemark() As String
			Get
				Return m_TransactionRemark
			End Get
			Set(ByVal value As String)
				m_TransactionRemark = value
			End Set
		End Property

		Public Property TransactionReason() As String
			Get
				Return m_TransactionReason
			End Get
			Set(ByVal value As String)
				m_TransactionReason = value
			End Set
		End Property

		Public Property TransactionSource() As String
			Get
				Return m_TransactionSource
			End Get
			Set(ByVal value As String)
				m_TransactionSource = value
			End Set
		End Property

		Public Property SomeId As Integer
			Get
				Return m_SomeId
			End Get
			Set(value As Integer)
				m_SomeId = value
			End Set
		End Property

		Public Property SomeString() As String
			Get
				Return m_SomeString
			End Get
			Set(ByVal value As String)
				m_SomeString = value
			End Set
		End Property

		Public Property SomeDate() As Date
			Get
				Return m_SomeDate
			End Get
			Set(ByVal value As Date)
				m_SomeDate = value
			End Set
		End Property
		''' <summary>
		''' DataMember sits on these auto-properties themselves, so they are read and written
		''' through their accessors under the property names; False, 0, Nothing and
		''' DateTime.MinValue are omitted like the fields above.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> Public Property DeletedDate As DateTime
		<DataMember(EmitDefaultValue:=False)> Public Property DeletedUserId As Integer
		<DataMember(EmitDefaultValue:=False)> Public Property DeletedUserName As String
		<DataMember(EmitDefaultValue:=False)> Public Property Processed As Boolean

		<DataMember(EmitDefaultValue:=False)> Public Property StatusCodeId As Integer

		''' <summary>
		''' Before writing, turns empty or whitespace-only strings into Nothing so that
		''' EmitDefaultValue False drops them; for example, a Username of three spaces is not sent
		''' at all.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Username) Then m_Username = Nothing
			If String.IsNullOrWhiteSpace(m_FutureEventsTypeDscr) Then m_FutureEventsTypeDscr = Nothing
			If String.IsNullOrWhiteSpace(m_TransactionRemark) Then m_TransactionRemark = Nothing
			If String.IsNullOrWhiteSpace(m_TransactionReason) Then m_TransactionReason = Nothing
			If String.IsNullOrWhiteSpace(m_TransactionSource) Then m_TransactionSource = Nothing
			If String.IsNullOrWhiteSpace(m_SomeString) Then m_SomeString = Nothing
		End Sub

		''' <summary>
		''' After writing, puts String.Empty back wherever OnSerializing left Nothing, so the
		''' sending object again holds no null strings; a value of three spaces comes back as an
		''' empty string, not as its original text.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_Username Is Nothing Then m_Username = String.Empty
			If Me.m_FutureEventsTypeDscr Is Nothing Then m_FutureEventsTypeDscr = String.Empty
			If Me.m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
			If Me.m_TransactionReason Is Nothing Then m_TransactionReason = String.Empty
			If Me.m_TransactionSource Is Nothing Then m_TransactionSource = String.Empty
			If Me.m_SomeString Is Nothing Then m_SomeString = String.Empty
		End Sub

		''' <summary>
		''' An omitted string member stays Nothing after reading, so each of the six string fields
		''' is set to String.Empty; right after deserialization none of them is Nothing.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If Me.m_Username Is Nothing Then m_Username = String.Empty
			If Me.m_FutureEventsTypeDscr Is Nothing Then m_FutureEventsTypeDscr = String.Empty
			If Me.m_TransactionRemark Is Nothing Then m_TransactionRemark = String.Empty
			If Me.m_TransactionReason Is Nothing Then m_TransactionReason = String.Empty
			If Me.m_TransactionSource Is Nothing Then m_TransactionSource = String.Empty
			If Me.m_SomeString Is Nothing Then m_SomeString = String.Empty
		End Sub
	End Class

	''' <summary>
	''' KnownType registers DataItem with the serializer for the collection elements. The three
	''' hooks are empty, so a Nothing collection is omitted and arrives as Nothing.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(DataItem))>
	Public Class ResponseData
		Inherits Diamond.Common.Objects.InsObject

		<DataMember(Name:="DataItems", EmitDefaultValue:=False)> Private m_DataItems As InsCollection(Of DataItem)

		Public Property DataItems() As InsCollection(Of DataItem)
			Get
				Return m_DataItems
			End Get
			Set(ByVal value As InsCollection(Of DataItem))
				m_DataItems = value
			End Set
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

	''' <summary>
	''' Request and Response only bind the shared generic base types to payload classes and give the
	''' message fixed wrapper names.
	''' </summary>
	<MessageContract(WrapperName:="LoadFutureEvents.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="LoadFutureEvents.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
