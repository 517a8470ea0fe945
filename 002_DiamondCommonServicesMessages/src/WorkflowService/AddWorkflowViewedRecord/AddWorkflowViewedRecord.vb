' Message contracts for recording that a workflow was viewed. The caller fills RequestData with a
' workflow id and a user id, and the generic Request envelope wraps it under the wrapper name
' below. The service answers with a Response whose ResponseData declares no fields of its own.
Namespace WorkflowService.AddWorkflowViewedRecord

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

        Public Sub New()
            MyBase.New()
        End Sub

        ''' <summary>
        ''' EmitDefaultValue is False, so an id of 0 is not written to the message and the receiver
        ''' reads it back as 0.
        ''' </summary>
        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property WorkflowId As Integer

        <System.Runtime.Serialization.DataMemberAttribute(EmitDefaultValue:=False)> _
        Public Property UserId As Integer

    End Class

    <System.Runtime.Serialization.DataContractAttribute()> _
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="AddWorkflowViewedRecord.Request")> _
    Public Class Request
        Inherits Diamond.Common.Services.Messages.RequestBase(Of RequestData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

    <System.ServiceModel.MessageContractAttribute(WrapperName:="AddWorkflowViewedRecord.Response")> _
    Public Class Response
        Inherits Diamond.Common.Services.Messages.ResponseBase(Of ResponseData)

        Public Sub New()
            MyBase.New()
        End Sub

    End Class

End Namespace
