' Defines the SaveTask messages. TaskActionData describes one action on a task: action id, target
' user and queue, remarks, due date, and review, urgency and mandatory settings; its hooks keep
' blank remarks out of the message and restore them as String.Empty. RequestData carries the
' Workflow to save plus AlreadyValidated and IsAutomaticTransaction flags. Request wraps it in a
' message whose wrapper element is named SaveTasks.Request.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.SaveTask
	''' <summary>
	''' Declares no base class, so all its serialized state is the members below.
	''' </summary>
	<DataContract()> _
	Public Class TaskActionData

	    <DataMember(Name:="ActionId", EmitDefaultValue:=False)> _
	    Private m_ActionId As Int32
	    Public Property ActionId() As Int32
	        Get
	            Return m_ActionId
	        End Get
	        Set(ByVal value As Int32)
	            m_ActionId = value
	        End Set
	    End Property

		<DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
		Private m_UsersId As Int32
		Public Property UsersId() As Int32
			Get
				Return m_UsersId
			End Get
			Set(ByVal value As Int32)
				m_UsersId = value
			End Set
		End Property

		<DataMember(Name:="QueueId", EmitDefaultValue:=False)> _
		Private m_QueueId As Int32
		Public Property QueueId() As Int32
			Get
				Return m_QueueId
			End Get
			Set(ByVal value As Int32)
				m_QueueId = value
			End Set
		End Property

		<DataMember(Name:="Remarks", EmitDefaultValue:=False)> _
		Private m_Remarks As String
		Public Property Remarks() As String
			Get
				Return m_Remarks
			End Get
			Set(ByVal value As String)
				m_Remarks = value
			End Set
		End Property

        ''' <summary>
        ''' New instances start at 1 January 1800 rather than at DateTime's default.
        ''' EmitDefaultValue False therefore does not suppress it, and the date is written unless it
        ''' is set to DateTime.MinValue.
        ''' </summary>
        <DataMember(Name:="DueDate", EmitDefaultValue:=False)> _
        Private m_DueDate As DateTime = New DateTime(1800, 1, 1, 0, 0, 0)
		Public Property DueDate() As DateTime
			Get
				Return m_DueDate
			End Get
			Set(ByVal value As DateTime)
				m_DueDate = value
			End Set
		End Property

		<DataMember(Name:="Review", EmitDefaultValue:=False)> _
		Private m_Review As Boolean
		Public Property Review() As Boolean
			Get
				Return m_Review
			End Get
			Set(ByVal value As Boolean)
				m_Review = value
			End Set
		End Property

        ''' <summary>
        ''' ReviewDays is separate from Review; zero days and a False Review are each omitted from
        ''' the message.
        ''' </summary>
        <DataMember(Name:="ReviewDays", EmitDefaultValue:=False)> _
        Private m_ReviewDays As Int32
        Public Property ReviewDays() As Int32
            Get
                Return m_ReviewDays
            End Get
            Set(ByVal value As Int32)
                m_ReviewDays = value
            End Set
        End Property

        <DataMember(Name:="Urgent", EmitDefaultValue:=False)> _
        Private m_Urgent As Boolean
        Public Property Urgent() As Boolean
            Get
                Return m_Urgent
            End Get
            Set(ByVal value As Boolean)
                m_Urgent = value
            End Set
        End Property

		<DataMember(Name:="Mandatory", EmitDefaultValue:=False)> _
		Private m_Mandatory As Boolean
		Public Property Mandatory() As Boolean
			Get
				Return m_Mandatory
			End Get
			Set(ByVal value As Boolean)
				m_Mandatory = value
			End Set
		End Property

		''' <summary>
		''' A blank Remarks becomes Nothing before writing so it is left out; for example, a single
		''' space is not sent.
		''' </summary>
		<OnSerializing> _
		Friend Sub OnSerializingMethod(context As StreamingContext)

			If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing

		End Sub

		''' <summary>
		''' Turns Nothing back into String.Empty after writing, so a whitespace-only remark on the
		''' sender ends up as an empty string.
		''' </summary>
		<OnSerialized> _
		Friend Sub OnSerializedMethod(context As StreamingContext)

			If m_Remarks Is Nothing Then m_Remarks = String.Empty

		End Sub

		''' <summary>
		''' A missing Remarks arrives as Nothing and is set to String.Empty.
		''' </summary>
		<OnDeserialized> _
		Friend Sub OnDeserializedMethod(context As StreamingContext)

			If m_Remarks Is Nothing Then m_Remarks = String.Empty

		End Sub

	End Class

	<DataContract()> _
	Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="Workflow", EmitDefaultValue:=False)> _
        Private m_Workflow As Objects.Workflow.Workflow
		Public Property Workflow() As Objects.Workflow.Workflow
			Get
				Return m_Workflow
			End Get
			Set(ByVal value As Objects.Workflow.Workflow)
				m_Workflow = value
			End Set
		End Property

        ''' <summary>
        ''' AlreadyValidated and IsAutomaticTransaction default to False and are written only when
        ''' True.
        ''' </summary>
        <DataMember(Name:="AlreadyValidated", EmitDefaultValue:=False)> _
        Private m_AlreadyValidated As Boolean
        Public Property AlreadyValidated() As Boolean
            Get
                Return m_AlreadyValidated
            End Get
            Set(ByVal value As Boolean)
                m_AlreadyValidated = value
            End Set
        End Property

        <DataMember(Name:="IsAutomaticTransaction", EmitDefaultValue:=False)> _
        Private m_IsAutomaticTransaction As Boolean
        Public Property IsAutomaticTransaction() As Boolean
            Get
                Return m_IsAutomaticTransaction
            End Get
            Set(ByVal value As Boolean)
                m_IsAutomaticTransaction = value
            End Set
        End Property

    End Class


	''' <summary>
	''' The wrapper element is named SaveTasks.Request, so that name, not the SaveTask namespace
	''' name, appears on the wire.
	''' </summary>
	<MessageContract(WrapperName:="SaveTasks.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
