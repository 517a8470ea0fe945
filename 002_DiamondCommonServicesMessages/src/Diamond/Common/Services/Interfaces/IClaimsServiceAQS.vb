' Declares a WCF service contract with one claims lookup operation. The operation is offered both
' as a blocking call and as a Begin/End asynchronous pair, and both forms share one request and
' response type.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' Interface for the Claims Service.
    ''' </summary>
    <System.ServiceModel.ServiceContract(), System.ServiceModel.DataContractFormat()> _
    Public Interface IClaimsServiceAQS
        Inherits IServiceBaseWithIDisposable

        <OperationContract()> _
        Function LoadClaimsListForPolicyNumber(ByVal request As Messages.ClaimsService.LoadClaimsListForPolicyNumber.Request) As Messages.ClaimsService.LoadClaimsListForPolicyNumber.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadClaimsListForPolicyNumber(ByVal request As Messages.ClaimsService.LoadClaimsListForPolicyNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Carries no OperationContract because WCF pairs it by name with the Begin method above,
        ''' which must supply the IAsyncResult passed in.
        ''' </summary>
        Function EndLoadClaimsListForPolicyNumber(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadClaimsListForPolicyNumber.Response


    End Interface
End Namespace
