' Query messages that ask whether a workflow queue is assigned to a user or an agency. RequestData
' sends the queue id and ResponseData returns a single Boolean answer. The request and response
' wrappers use the "IsQueueAssignedToUserOrAgency" element names.
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.IsQueueAssignedToUserOrAgency

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

#Region "Public Properties"

        ''' <summary>
        ''' A QueueId of 0 is dropped from the message and read as 0 on the service side.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="QueueId", EmitDefaultValue:=False)>
        Private m_QueueId As Integer
        Public Property QueueId() As Integer
            Get
                Return Me.m_QueueId
            End Get
            Set(ByVal value As Integer)
                Me.m_QueueId = value
            End Set
        End Property
#End Region

    End Class

    <System.Runtime.Serialization.DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(WorkflowQueue))>
    Public Class ResponseData
        Inherits ResponseDataBase

#Region "Public Properties"

        ''' <summary>
        ''' False is not emitted, so a "not assigned" answer travels as an absent element and
        ''' deserializes to False. The receiver cannot tell it apart from a response that never set
        ''' the flag.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="IsQueueAssignedToUserOrAgency", EmitDefaultValue:=False)>
        Private m_IsQueueAssignedToUserOrAgency As Boolean

        Public Property IsQueueAssignedToUserOrAgency() As Boolean
            Get
                Return Me.m_IsQueueAssignedToUserOrAgency
            End Get
            Set(value As Boolean)
                Me.m_IsQueueAssignedToUserOrAgency = value
            End Set
        End Property
#End Region

    End Class


    <System.ServiceModel.MessageContract(WrapperName:="IsQueueAssignedToUserOrAgency.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <System.ServiceModel.MessageContract(WrapperName:="IsQueueAssignedToUserOrAgency.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
