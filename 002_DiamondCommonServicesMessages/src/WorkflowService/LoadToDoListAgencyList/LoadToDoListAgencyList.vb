Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadToDoListAgencyList
	''' <summary>
	''' The purpose of this class is to serve as a container for the parameters that determine which records will be returned and the order in which
	''' they will be returned.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits ToDoListRequestDataBase
		'''<summary>	''' ID of the workflow_queue_types which should be considered for the operation, if 0, all types will be considered	'''</summary>
		<DataMember(Name:="WorkflowQueueTypeId", EmitDefaultValue:=False)> _
		Protected m_WorkflowQueueTypeId As Int32
		'''<summary>	''' ID of agency, if 0, information will be loaded for all agencies associated with the user	'''</summary>
		<DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
		Protected m_AgencyId As Int32

		''' <summary>
		''' A zero WorkflowQueueTypeId or AgencyId is not sent at all. The receiver therefore sees
		''' the same thing for 0 as for an absent member.
		''' </summary>
		Public Sub New()
			MyBase.new()
		End Sub

		' Properties
		''' <summary>
		''' ID of the workflow_queue_types which should be considered for the operation, if 0, all types will be considered
		''' </summary>
		Public Property WorkflowQueueTypeId As Int32
			Get
				Return m_WorkflowQueueTypeId
			End Get
			Set(value As Int32)
				m_WorkflowQueueTypeId = value
			End Set
		End Property

		''' <summary>
		''' ID of agency, if 0, information will be loaded for all agencies associated with the user
		''' </summary>
		Public Property AgencyId As Int32
			Get
				Return m_AgencyId
			End Get
			Set(value As Int32)
				m_AgencyId = value
			End Set
		End Property

	End Class

	''' <summary>
	''' One row of the agency list. Each member carries both a DataField name and a wire name, and
	''' both must be kept in step when renaming.
	''' </summary>
	<DataContract()> _
	Public Class DataItem
		Inherits ToDoListDataItemBase

		''' <summary>
		''' Zero user ids are not sent and read back as 0.
		''' </summary>
		<DataField("trans_users_id")> _
		<DataMember(Name:="TransactionUsersId", EmitDefaultValue:=False)> _
		Protected m_TransactionUsersId As Int32

		<DataField("quote_users_id")> _
		<DataMember(Name:="QuoteUsersId", EmitDefaultValue:=False)> _
		Protected m_QuoteUsersId As Int32

		<DataField("quote_users_login_name")> _
		<DataMember(Name:="QuoteUsersLoginName", EmitDefaultValue:=False)> _
		Protected m_QuoteUsersLoginName As String

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property TransactionUsersId As Int32
			Get
				Return m_TransactionUsersId
			End Get
			Set(value As Int32)
				m_TransactionUsersId = value
			End Set
		End Property

		Public Property QuoteUsersId As Int32
			Get
				Return m_QuoteUsersId
			End Get
			Set(value As Int32)
				m_QuoteUsersId = value
			End Set
		End Property

		Public Property QuoteUsersLoginName As String
			Get
				Return m_QuoteUsersLoginName
			End Get
			Set(value As String)
				m_QuoteUsersLoginName = value
			End Set
		End Property

		''' <summary>
		''' A blank or whitespace-only login name is omitted from the message.
		''' </summary>
		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_QuoteUsersLoginName)) Then
				m_QuoteUsersLoginName = Nothing
			End If
		End Sub

		''' <summary>
		''' Restores String.Empty after writing, so whitespace-only names become empty on the
		''' sending object.
		''' </summary>
		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_QuoteUsersLoginName Is Nothing) Then
				m_QuoteUsersLoginName = String.Empty
			End If
		End Sub

		''' <summary>
		''' An absent login name reads as String.Empty, never Nothing.
		''' </summary>
		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_QuoteUsersLoginName Is Nothing) Then
				m_QuoteUsersLoginName = String.Empty
			End If
		End Sub

	End Class

	''' <summary>
	''' Registers this namespace's DataItem so the collection rows serialize with that type.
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
				' Creates an empty collection when none arrived, since deserialization skips the
				' constructor.
				If m_DataItems Is Nothing Then
					m_DataItems = New InsCollection(Of DataItem)()
				End If
				Return m_DataItems
			End Get
			Set(value As InsCollection(Of DataItem))
				m_DataItems = value
			End Set
		End Property

		''' <summary>
		''' There are no string members here, so there is nothing to normalize.
		''' </summary>
		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub

		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub

		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

	''' <summary>
	''' The wrapper names are the wire element names, and renaming them breaks callers.
	''' </summary>
	<MessageContract(WrapperName:="LoadToDoListAgencyList.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadToDoListAgencyList.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
