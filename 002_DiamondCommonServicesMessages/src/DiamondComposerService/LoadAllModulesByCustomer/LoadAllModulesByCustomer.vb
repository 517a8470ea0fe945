' Defines this operation's request and response message contracts; each carries its payload
' through a generic base class under a fixed wrapper name.
Namespace DiamondComposerService.LoadAllModulesByCustomer

    <ServiceModel.MessageContract(WrapperName:="LoadAllModulesByCustomer.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <ServiceModel.MessageContract(WrapperName:="LoadAllModulesByCustomer.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
