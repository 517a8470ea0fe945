' Message contracts for saving one workflow subtype. The caller puts a WorkflowSubType in
' RequestData and the request envelope wraps it. The response returns a WorkflowSubType in its own
' ResponseData.
Imports Diamond.Common.Objects.Workflow

Namespace WorkflowService.SaveWorkflowSubTypes

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub


        ''' <summary>
        ''' Nothing is created lazily here: the getter returns Nothing until a value is assigned,
        ''' and a Nothing subtype is left out of the message.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowSubType", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_WorkflowSubType As Diamond.Common.Objects.Workflow.WorkflowSubType
        Public Property WorkflowSubType() As Diamond.Common.Objects.Workflow.WorkflowSubType
            Get
                Return m_WorkflowSubType
            End Get
            Set(value As Diamond.Common.Objects.Workflow.WorkflowSubType)
                m_WorkflowSubType = value
            End Set
        End Property

    End Class

    <System.Runtime.Serialization.DataContractAttribute()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' This member has the same name and type as the request's, but after the round trip it is
        ''' a separate deserialized object. It is Nothing when the service leaves it unset.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(Name:="WorkflowSubType", IsRequired:=False, EmitDefaultValue:=False)>
        Private m_WorkflowSubType As WorkflowSubType
        Public Property WorkflowSubType() As WorkflowSubType
            Get
                Return m_WorkflowSubType
            End Get
            Set(value As WorkflowSubType)
                m_WorkflowSubType = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' The wrapper names use the singular SaveWorkflowSubType rather than the namespace's plural.
    ''' Clients match on this string, so it has to stay as written.
    ''' </summary>
    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveWorkflowSubType.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="SaveWorkflowSubType.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class


End Namespace
