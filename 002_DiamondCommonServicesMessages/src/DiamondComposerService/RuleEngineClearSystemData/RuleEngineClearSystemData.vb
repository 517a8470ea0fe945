' Declares the request and response contracts for RuleEngineClearSystemData. Neither payload adds
' members to its base class, so the message carries only what RequestDataBase and ResponseDataBase
' define.
Namespace DiamondComposerService.RuleEngineClearSystemData

    <System.Runtime.Serialization.DataContract()>
    Public Class RequestData
        Inherits Diamond.Common.Services.Messages.RequestDataBase

    End Class

    <System.Runtime.Serialization.DataContract()>
    Public Class ResponseData
        Inherits Diamond.Common.Services.Messages.ResponseDataBase

    End Class

    ''' <summary>
    ''' The wrapper name sets the element that encloses the message body.
    ''' </summary>
    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineClearSystemData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="RuleEngineClearSystemData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
