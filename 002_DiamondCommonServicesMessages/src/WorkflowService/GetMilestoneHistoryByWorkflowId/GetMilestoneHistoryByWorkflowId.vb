Imports System.Runtime.Serialization
Imports System.ServiceModel
Namespace WorkflowService.GetMilestoneHistoryByWorkflowId

    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A WorkflowId of 0 is omitted from the message and the service reads 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="WorkflowId", EmitDefaultValue:=False)> _
        Private m_WorkflowId As Integer

        Public Property WorkflowId() As Integer
            Get
                Return Me.m_WorkflowId
            End Get
            Set(ByVal Value As Integer)
                Me.m_WorkflowId = Value
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub
    End Class

    <System.Runtime.Serialization.DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Success of False is not sent and arrives as False.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        ''' <summary>
        ''' The wire name is singular "MilestoneHistory" while the property is plural. Renaming the
        ''' member breaks existing clients. The field is Protected so derived response types can
        ''' reach it.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="MilestoneHistory", EmitDefaultValue:=False)> _
        Protected m_MilestoneHistories As Common.Objects.InsCollection(Of Common.Objects.Workflow.MilestoneHistory)

        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Success = Value
            End Set
        End Property
        Public Property MilestoneHistories() As Common.Objects.InsCollection(Of Common.Objects.Workflow.MilestoneHistory)
            Get
                Return Me.m_MilestoneHistories
            End Get
            Set(ByVal Value As Common.Objects.InsCollection(Of Common.Objects.Workflow.MilestoneHistory))
                ' The field is passed by reference together with the wire name "MilestoneHistory",
                ' which must match the DataMember name above. The getter reads the field directly.
                Me.SetFieldValue(Of Common.Objects.InsCollection(Of Common.Objects.Workflow.MilestoneHistory))(Me.m_MilestoneHistories, Value, "MilestoneHistory", False)
            End Set
        End Property

        Public Sub New()
            MyBase.New()
        End Sub

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="GetMilestoneHistoryByWorkflowId.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    ''' <remarks>Do NOT send ResponseData in the response message, but ResponseDataResult instead.
    ''' This gives the service client user the ability to evaluate the response data at different levels.
    ''' For example, the service client user can:
    ''' 1) Check if the response <c>HasErrors</c>, log <c>Response.Error.Text</c>, and throw an optionally localized <c>ServiceClientException</c>.
    ''' 2) Check if the response <c>HasWarning</c>, log <c>Response.Warning.Text</c>.
    ''' 3) Check the properties of ResponseData that are specific to the operation.
    ''' For examples, see GetDateTime message and the example unit tests for GetDateTime service.</remarks>
    <System.ServiceModel.MessageContract(WrapperName:="GetMilestoneHistoryByWorkflowId.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
