' Defines the request for loading workflow tasks across several users and queues, the response
' holding the Workflow results, and the named message envelopes for the call. The request carries
' id arrays, a date range, a filter type and value, and Boolean switches for quotes, transfers,
' agency users, milestones and completed items. Every member omits its default value from the
' message, so unset ids, dates, flags and enum values are absent and deserialize to their type
' defaults. Only FilterValue passes through working serialization hooks; the response hooks are
' empty.
Imports Diamond.Common.Enums.Workflow
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Workflow
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadWorkflowTasksForMultipleUsersAndQueues

	<DataContract()> _
Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Arrays are not created on read. Nothing is omitted and arrives as Nothing, whereas an
		''' empty array is not a default value and is sent as an empty list; QueueIds behaves the
		''' same way.
		''' </summary>
		<DataMember(Name:="UsersIds", EmitDefaultValue:=False)> _
		Private m_UsersIds As Int32()
		<DataMember(Name:="QueueIds", EmitDefaultValue:=False)> _
		Private m_QueueIds As Int32()
		''' <summary>
		''' An unset date is DateTime.MinValue, the default, so it is left out and arrives as
		''' DateTime.MinValue again; EndDate follows the same rule.
		''' </summary>
		<DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
		Private m_StartDate As DateTime
		<DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
		Private m_EndDate As DateTime
		<DataMember(Name:="QuotesOnly", EmitDefaultValue:=False)> _
		Private m_QuotesOnly As Boolean
		<DataMember(Name:="TransferredTask", EmitDefaultValue:=False)> _
		Private m_TransferredTask As Boolean
		''' <summary>
		''' The enum member whose underlying value is 0 counts as the default and is not emitted.
		''' </summary>
		<DataMember(Name:="FilterType", EmitDefaultValue:=False)> _
		Private m_FilterType As FilterType
		<DataMember(Name:="FilterValue", EmitDefaultValue:=False)> _
		Private m_FilterValue As String
		<DataMember(Name:="OriginatedByUsersId", EmitDefaultValue:=False)> _
		Private m_OriginatedByUsersId As Int32
		<DataMember(Name:="AgencyUsersOnly", EmitDefaultValue:=False)> _
		Private m_AgencyUsersOnly As Boolean
		<DataMember(Name:="HideMilestones", EmitDefaultValue:=False)> _
		Private m_HideMilestones As Boolean
		<DataMember(Name:="MilestonesOnly", EmitDefaultValue:=False)> _
		Private m_MilestonesOnly As Boolean
		<DataMember(Name:="IncludeCompletedTasks", EmitDefaultValue:=False)> _
		Private m_IncludeCompletedTasks As Boolean
		<DataMember(Name:="IncludeCompletedMilestones", EmitDefaultValue:=False)> _
		Private m_IncludeCompletedMilestones As Boolean
		<DataMember(Name:="LoadQueueTasksForEachUser", EmitDefaultValue:=False)> _
		Private m_LoadQueueTasksForEachUser As Boolean

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property UsersIds As Int32()
			Get
				Return m_UsersIds
			End Get
			Set(value As Int32())
				m_UsersIds = value
			End Set
		End Property

		Public Property QueueIds As Int32()
			Get
				Return m_QueueIds
			End Get
			Set(value As Int32())
				m_QueueIds = value
			End Set
		End Property

		Public Property StartDate As DateTime
			Get
				Return m_StartDate
			End Get
			Set(value As DateTime)
				m_StartDate = value
			End Set
		End Property

		Public Property EndDate As DateTime
			Get
				Return m_EndDate
			End Get
			Set(value As DateTime)
				m_EndDate = value
			End Set
		End Property

		Public Property QuotesOnly As Boolean
			Get
				Return m_QuotesOnly
			End Get
			Set(value As Boolean)
				m_QuotesOnly = value
			End Set
		End Property

		Public Property TransferredTask As Boolean
			Get
				Return m_TransferredTask
			End Get
			Set(value As Boolean)
				m_TransferredTask = value
			End Set
		End Property

		Public Property FilterType As FilterType
			Get
				Return m_FilterType
			End Get
			Set(value As FilterType)
				m_FilterType = value
			End Set
		End Property

		Public Property FilterValue As String
			Get
				Return m_FilterValue
			End Get
			Set(value As String)
				m_FilterValue = value
			End Set
		End Property

		Public Property OriginatedByUsersId As Int32
			Get
				Return m_OriginatedByUsersId
			End Get
			Set(value As Int32)
				m_OriginatedByUsersId = value
			End Set
		End Property

		Public Property AgencyUsersOnly As Boolean
			Get
				Return m_AgencyUsersOnly
			End Get
			Set(value As Boolean)
				m_AgencyUsersOnly = value
			End Set
		End Property

		Public Property HideMilestones As Boolean
			Get
				Return m_HideMilestones
			End Get
			Set(value As Boolean)
				m_HideMilestones = value
			End Set
		End Property

		Public Property MilestonesOnly As Boolean
			Get
				Return m_MilestonesOnly
			End Get
			Set(value As Boolean)
				m_MilestonesOnly = value
			End Set
		End Property

		Public Property IncludeCompletedTasks As Boolean
			Get
				Return m_IncludeCompletedTasks
			End Get
			Set(value As Boolean)
				m_IncludeCompletedTasks = value
			End Set
		End Property

		Public Property IncludeCompletedMilestones As Boolean
			Get
				Return m_IncludeCompletedMilestones
			End Get
			Set(value As Boolean)
				m_IncludeCompletedMilestones = value
			End Set
		End Property

		Public Property LoadQueueTasksForEachUser As Boolean
			Get
				Return m_LoadQueueTasksForEachUser
			End Get
			Set(value As Boolean)
				m_LoadQueueTasksForEachUser = value
			End Set
		End Property

		''' <summary>
		''' A whitespace-only filter value such as " " becomes Nothing and is left out of the
		''' message.
		''' </summary>
		<OnSerializing()> Friend Overloads Sub OnSerializingMethod(ByVal context As StreamingContext)
			If (String.IsNullOrWhiteSpace(m_FilterValue)) Then
				m_FilterValue = Nothing
			End If
		End Sub

		''' <summary>
		''' After writing, a Nothing filter value is set to String.Empty, so the sender's object
		''' never holds Nothing, although a whitespace value has been replaced by an empty string.
		''' </summary>
		<OnSerialized()> Friend Overloads Sub OnSerializedMethod(ByVal context As StreamingContext)
			If (m_FilterValue Is Nothing) Then
				m_FilterValue = String.Empty
			End If
		End Sub

		''' <summary>
		''' An incoming message without FilterValue leaves the field Nothing, and this replaces it
		''' with String.Empty.
		''' </summary>
		<OnDeserialized()> Friend Overloads Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If (m_FilterValue Is Nothing) Then
				m_FilterValue = String.Empty
			End If
		End Sub

	End Class

	''' <summary>
	''' KnownType registers Workflow so the collection's items deserialize as that type.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Workflow))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="WorkflowCollection", EmitDefaultValue:=False)> _
		Private m_WorkflowCollection As InsCollection(Of Workflow)

		Public Sub New()
			MyBase.New()
		End Sub

		Public Property WorkflowCollection As InsCollection(Of Workflow)
			Get
				' Lazily creates the collection so the service can add results without a null
				' check; a field that was never touched stays Nothing and is omitted.
				If (m_WorkflowCollection Is Nothing) Then
					m_WorkflowCollection = New InsCollection(Of Workflow)()
				End If
				Return m_WorkflowCollection
			End Get
			Set(value As InsCollection(Of Workflow))
				m_WorkflowCollection = value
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
	''' The wrapper name fixes the element that encloses the request body, so changing it changes
	''' the message that clients must send.
	''' </summary>
	<MessageContract(WrapperName:="LoadWorkflowTasksForMultipleUsersAndQueues.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract(WrapperName:="LoadWorkflowTasksForMultipleUsersAndQueues.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
