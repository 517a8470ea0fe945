' Defines the LoadWorkflowTasks request: RequestData carries the user, a date range, a queue, an
' originator, and filter flags and values for a task query. Request wraps it in the
' LoadWorkflowTasks.Request message. Every member has EmitDefaultValue False, so zero ids, False
' flags, unset dates and an enum value of zero are left out of the message. FilterValue is the
' only string; hooks drop a blank value before sending and restore String.Empty after sending and
' after receipt.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadWorkflowTasks
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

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

        ''' <summary>
        ''' An unset StartDate or EndDate holds DateTime.MinValue, which is omitted as the default
        ''' and read back as the same value.
        ''' </summary>
        <DataMember(Name:="StartDate", EmitDefaultValue:=False)> _
        Private m_StartDate As DateTime
        Public Property StartDate() As DateTime
            Get
                Return m_StartDate
            End Get
            Set(ByVal value As DateTime)
                m_StartDate = value
            End Set
        End Property

        <DataMember(Name:="EndDate", EmitDefaultValue:=False)> _
        Private m_EndDate As DateTime
        Public Property EndDate() As DateTime
            Get
                Return m_EndDate
            End Get
            Set(ByVal value As DateTime)
                m_EndDate = value
            End Set
        End Property

        <DataMember(Name:="QuotesOnly", EmitDefaultValue:=False)> _
        Private m_QuotesOnly As Boolean
        Public Property QuotesOnly() As Boolean
            Get
                Return m_QuotesOnly
            End Get
            Set(ByVal value As Boolean)
                m_QuotesOnly = value
            End Set
        End Property

        <DataMember(Name:="TransferredTask", EmitDefaultValue:=False)> _
        Private m_TransferredTask As Boolean
        Public Property TransferredTask() As Boolean
            Get
                Return m_TransferredTask
            End Get
            Set(ByVal value As Boolean)
                m_TransferredTask = value
            End Set
        End Property

        ''' <summary>
        ''' An enum value of zero is the default here and is not written; the receiver reads it back
        ''' as zero.
        ''' </summary>
        <DataMember(Name:="FilterType", EmitDefaultValue:=False)> _
        Private m_FilterType As Enums.Workflow.FilterType
        Public Property FilterType() As Enums.Workflow.FilterType
            Get
                Return m_FilterType
            End Get
            Set(ByVal value As Enums.Workflow.FilterType)
                m_FilterType = value
            End Set
        End Property

        <DataMember(Name:="WorkflowQueueId", EmitDefaultValue:=False)> _
        Private m_WorkflowQueueId As Int32
        Public Property WorkflowQueueId() As Int32
            Get
                Return m_WorkflowQueueId
            End Get
            Set(ByVal value As Int32)
                m_WorkflowQueueId = value
            End Set
        End Property

        ''' <summary>
        ''' The only string member. The hooks below normalize it so that a blank filter is neither
        ''' sent nor seen as Nothing afterwards.
        ''' </summary>
        <DataMember(Name:="FilterValue", EmitDefaultValue:=False)> _
        Private m_FilterValue As String
        Public Property FilterValue() As String
            Get
                Return m_FilterValue
            End Get
            Set(ByVal value As String)
                m_FilterValue = value
            End Set
        End Property

        <DataMember(Name:="OriginatedByUsersId", EmitDefaultValue:=False)> _
        Private m_OriginatedByUsersId As Int32
        Public Property OriginatedByUsersId() As Int32
            Get
                Return m_OriginatedByUsersId
            End Get
            Set(ByVal value As Int32)
                m_OriginatedByUsersId = value
            End Set
        End Property

        <DataMember(Name:="AgencyUsersOnly", EmitDefaultValue:=False)> _
        Private m_AgencyUsersOnly As Boolean
        Public Property AgencyUsersOnly() As Boolean
            Get
                Return m_AgencyUsersOnly
            End Get
            Set(ByVal value As Boolean)
                m_AgencyUsersOnly = value
            End Set
        End Property

        ''' <summary>
        ''' HideMilestones and MilestonesOnly are separate flags; nothing in this class stops both
        ''' from being True at once.
        ''' </summary>
        <DataMember(Name:="HideMilestones", EmitDefaultValue:=False)> _
        Private m_HideMilestones As Boolean
        Public Property HideMilestones() As Boolean
            Get
                Return m_HideMilestones
            End Get
            Set(ByVal value As Boolean)
                m_HideMilestones = value
            End Set
        End Property

        <DataMember(Name:="MilestonesOnly", EmitDefaultValue:=False)> _
        Private m_MilestonesOnly As Boolean
        Public Property MilestonesOnly() As Boolean
            Get
                Return m_MilestonesOnly
            End Get
            Set(ByVal value As Boolean)
                m_MilestonesOnly = value
            End Set
        End Property

        ''' <summary>
        ''' New instances start with True. EmitDefaultValue False drops only the default False, so
        ''' True is written and a sender that clears the flag sends nothing for it.
        ''' </summary>
        <DataMember(Name:="IncludeCompletedTasks", EmitDefaultValue:=False)> _
        Private m_IncludeCompletedTasks As Boolean = True
        Public Property IncludeCompletedTasks() As Boolean
            Get
                Return m_IncludeCompletedTasks
            End Get
            Set(ByVal value As Boolean)
                m_IncludeCompletedTasks = value
            End Set
        End Property

        ''' <summary>
        ''' This flag starts False, unlike IncludeCompletedTasks, so it is sent only when set to
        ''' True.
        ''' </summary>
        <DataMember(Name:="IncludeCompletedMilestones", EmitDefaultValue:=False)> _
        Private m_IncludeCompletedMilestones As Boolean
        Public Property IncludeCompletedMilestones() As Boolean
            Get
                Return m_IncludeCompletedMilestones
            End Get
            Set(ByVal value As Boolean)
                m_IncludeCompletedMilestones = value
            End Set
        End Property

        ''' <summary>
        ''' Before writing, a blank FilterValue becomes Nothing so it is skipped; for example, a
        ''' value of two spaces is not sent.
        ''' </summary>
        <OnSerializing> _
        Friend Sub OnSerializingMethod(context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_FilterValue) Then m_FilterValue = Nothing

        End Sub

        ''' <summary>
        ''' Restores String.Empty after writing, so a whitespace-only filter on the sender ends up
        ''' as an empty string.
        ''' </summary>
        <OnSerialized> _
        Friend Sub OnSerializedMethod(context As StreamingContext)

            If m_FilterValue Is Nothing Then m_FilterValue = String.Empty

        End Sub

        ''' <summary>
        ''' A missing FilterValue arrives as Nothing and is replaced with String.Empty, so readers
        ''' can call string members on it without a null check.
        ''' </summary>
        <OnDeserialized> _
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            If m_FilterValue Is Nothing Then m_FilterValue = String.Empty

        End Sub

    End Class


    <MessageContract(WrapperName:="LoadWorkflowTasks.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
