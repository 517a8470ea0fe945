Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.CurrentCarrierService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' Each operation appears in a synchronous form and a Begin/End form. WCF treats both as one
    ''' operation, so a client may call either form.
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface ICurrentCarrierService
        Inherits IServiceBaseWithIDisposable


        ''' <summary>
        ''' The synchronous form blocks the caller until the Response arrives, and its name is the
        ''' operation name that the Begin/End pair below must match.
        ''' </summary>
        <OperationContract()> _
        Function CreateCurrentCarrier(ByVal request As CreateCurrentCarrier.Request) As CreateCurrentCarrier.Response
        ''' <summary>
        ''' AsyncPattern:=True requires the request first, then the AsyncCallback, then a state
        ''' object that comes back as IAsyncResult.AsyncState.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginCreateCurrentCarrier(ByVal request As CreateCurrentCarrier.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' No OperationContract attribute goes here, because WCF finds End by its name.
        ''' </summary>
        Function EndCreateCurrentCarrier(ByVal e As IAsyncResult) As CreateCurrentCarrier.Response

        <OperationContract()> _
        Function CurrentCarrierInitialContribution(ByVal request As CurrentCarrierInitialContribution.Request) As CurrentCarrierInitialContribution.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginCurrentCarrierInitialContribution(ByVal request As CurrentCarrierInitialContribution.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Renaming the Begin method without renaming this one breaks the pairing, and WCF rejects
        ''' the contract.
        ''' </summary>
        Function EndCurrentCarrierInitialContribution(ByVal e As IAsyncResult) As CurrentCarrierInitialContribution.Response


    End Interface
End Namespace
