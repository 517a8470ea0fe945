' Declares the WCF contract for card payment profiles and tokens: loading, saving, deleting and
' transferring profiles, setting a default token, saving and accepting tokens, and getting a
' processing fee message. Each operation takes its own Request type and returns a matching
' Response type, both nested under an operation-named type in the CreditCardService messages
' namespace. The first six operations are each declared twice: as a plain blocking call, and as a
' Begin/End pair in the asynchronous programming model. The caller starts the pair with Begin and
' finishes it with End.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.CreditCardService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' DataContractFormat makes WCF use the DataContractSerializer for every request and response
    ''' on this contract instead of the XmlSerializer.
    ''' </summary>
    <ServiceContract(), DataContractFormat()>
    Public Interface ICreditCardService
        Inherits IServiceBaseWithIDisposable

        <OperationContract()>
        Function LoadCustomerAndPaymentProfiles(request As LoadCustomerAndPaymentProfiles.Request) As LoadCustomerAndPaymentProfiles.Response
        ''' <summary>
        ''' With AsyncPattern set, WCF drops the Begin prefix, so this maps to the same operation
        ''' name as the synchronous call above; the last argument is caller state that comes back as
        ''' the AsyncState of the returned IAsyncResult.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCustomerAndPaymentProfiles(ByVal request As LoadCustomerAndPaymentProfiles.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' End methods carry no OperationContract attribute; WCF pairs each one with its Begin
        ''' method by name, and it must be given the IAsyncResult that Begin returned.
        ''' </summary>
        Function EndLoadCustomerAndPaymentProfiles(ByVal e As IAsyncResult) As LoadCustomerAndPaymentProfiles.Response

        <OperationContract()>
        Function SaveCustomerAndPaymentProfiles(ByVal request As SaveCustomerAndPaymentProfiles.Request) As SaveCustomerAndPaymentProfiles.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCustomerAndPaymentProfiles(ByVal request As SaveCustomerAndPaymentProfiles.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveCustomerAndPaymentProfiles(ByVal e As IAsyncResult) As SaveCustomerAndPaymentProfiles.Response

        <OperationContract()>
        Function DeletePaymentProfile(ByVal request As DeletePaymentProfile.Request) As DeletePaymentProfile.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeletePaymentProfile(ByVal request As DeletePaymentProfile.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndDeletePaymentProfile(ByVal e As IAsyncResult) As DeletePaymentProfile.Response

        <OperationContract()>
        Function SetDefaultToken(ByVal request As SetDefaultToken.Request) As SetDefaultToken.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginSetDefaultToken(ByVal request As SetDefaultToken.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSetDefaultToken(ByVal e As IAsyncResult) As SetDefaultToken.Response

        <OperationContract()>
        Function GetProcessingFeeMessage(ByVal request As GetProcessingFeeMessage.Request) As GetProcessingFeeMessage.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetProcessingFeeMessage(ByVal request As GetProcessingFeeMessage.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndGetProcessingFeeMessage(ByVal e As IAsyncResult) As GetProcessingFeeMessage.Response

        <OperationContract()>
        Function SaveCreditCardToken(ByVal request As SaveCreditCardToken.Request) As SaveCreditCardToken.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveCreditCardToken(ByVal request As SaveCreditCardToken.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveCreditCardToken(ByVal e As IAsyncResult) As SaveCreditCardToken.Response

        ''' <summary>
        ''' From here to the end of the interface, operations are declared only in blocking form, so
        ''' callers have no Begin/End pair for them.
        ''' </summary>
        <OperationContract()>
        Function LoadTransferablePaymentProfiles(request As LoadTransferablePaymentProfiles.Request) As LoadTransferablePaymentProfiles.Response

        <OperationContract()>
        Function TransferPaymentProfiles(request As TransferPaymentProfiles.Request) As TransferPaymentProfiles.Response

        <OperationContract()>
        Function AcceptToken(request As AcceptToken.Request) As AcceptToken.Response

    End Interface
End Namespace
