' Defines the messages for loading workflow queues. The request carries only CustomerId and
' TargetProductTypeVersionId, and the response returns a list of WorkflowQueue objects. The data
' members are private fields with pass-through properties, and Request and Response wrap the
' payloads under fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.RuleEngineLoadWorkflowQueues
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' gets / sets CustomerId
        ''' </summary>
        <DataMember(Name:="CustomerId", EmitDefaultValue:=false)> _
        Private m_CustomerId As Int16
        ''' <summary>
        ''' gets / sets Customer Id
        ''' </summary>
        Public Property CustomerId() As Int16
            Get
                ' CustomerId uses Int16, so it ranges from -32768 to 32767, and it is left out of
                ' the message at 0.
                Return m_CustomerId
            End Get
            Set(ByVal Value As Int16)
                m_CustomerId = Value
            End Set
        End Property

            ''' <summary>
            ''' gets / sets TargetProductTypeVersionId
            ''' </summary>
            <DataMember(Name:="TargetProductTypeVersionId", EmitDefaultValue:=false)> _
            Private m_TargetProductTypeVersionId As Int32
            ''' <summary>
            ''' gets / sets Target Product Type Version Id
            ''' </summary>
            Public Property TargetProductTypeVersionId() As Int32
                Get
                    ' This field has no initializer, so it is 0 until set, and in that state it is
                    ' omitted and read back as 0.
                    Return m_TargetProductTypeVersionId
                End Get
                Set(ByVal Value As Int32)
                    m_TargetProductTypeVersionId = Value
                End Set
            End Property

    End Class

    ''' <summary>
    ''' KnownType registers WorkflowQueue so that the serializer accepts it as the item type of the
    ''' returned list.
    ''' </summary>
    <DataContract()> _
    <KnownType(GetType(Ralrolor.RuleEngine.Common.WorkflowQueue))> _
    Public Class ResponseData
        Inherits ResponseDataBase

            ''' <summary>
            ''' gets / sets WorkflowQueues
            ''' </summary>
            <DataMember(Name:="WorkflowQueues", EmitDefaultValue:=false)> _
            Private m_WorkflowQueues As List(Of Ralrolor.RuleEngine.Common.WorkflowQueue)
            ''' <summary>
            ''' gets / sets list of WorkflowQueues
            ''' </summary>
            Public Property WorkflowQueues() As List(Of Ralrolor.RuleEngine.Common.WorkflowQueue)
                Get
                    ' Nothing is not written and reads back as Nothing, while an empty list is
                    ' written and reads back as an empty list.
                    Return m_WorkflowQueues
                End Get
                Set(ByVal Value As List(Of Ralrolor.RuleEngine.Common.WorkflowQueue))
                    m_WorkflowQueues = Value
                End Set
            End Property
    End Class

    <MessageContract(WrapperName:="RuleEngineLoadWorkflowQueues.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
    <MessageContract(WrapperName:="RuleEngineLoadWorkflowQueues.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
