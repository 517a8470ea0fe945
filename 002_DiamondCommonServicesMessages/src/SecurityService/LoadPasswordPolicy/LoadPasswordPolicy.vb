Option Strict On


Namespace SecurityService.LoadPasswordPolicy

#Region "Request Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.LoadPasswordPolicy
    ''' Class:      Request
    ''' <summary>This class represents the request message for LoadPasswordPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="LoadPasswordPolicy.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)
    End Class

#End Region

#Region "Response Message"

    ''' -----------------------------------------------------------------------------
    ''' Namespace:  Diamond.Common.Services.Messages.SecurityService.LoadPasswordPolicy
    ''' Class:      Response
    ''' <summary>This class represents the response message for LoadPasswordPolicy.</summary>
    ''' -----------------------------------------------------------------------------
    <System.ServiceModel.MessageContract(WrapperName:="LoadPasswordPolicy.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)
    End Class

#End Region

End Namespace
