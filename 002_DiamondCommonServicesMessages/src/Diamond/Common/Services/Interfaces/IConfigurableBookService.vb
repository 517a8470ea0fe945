Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ConfigurableBookService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' The ConfigurableBookService interface
    ''' </summary>
    <ServiceContract(), System.ServiceModel.DataContractFormat()> _
    Public Interface IConfigurableBookService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' All operations follow the same shape: a direct method, plus a Begin/End pair that shares
        ''' its operation name and message types.
        ''' </summary>
        <OperationContract()> _
        Function CreateNewVersion(ByVal request As CreateNewVersion.Request) As CreateNewVersion.Response
        ''' <summary>
        ''' The Begin method carries AsyncPattern:=True, and WCF strips the "Begin" prefix when
        ''' naming it. It therefore maps to the same CreateNewVersion operation as the synchronous
        ''' method above rather than adding a second one. Its parameters must come in this order:
        ''' the request, then the AsyncCallback, then the state object.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginCreateNewVersion(ByVal request As CreateNewVersion.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' End methods carry no OperationContract attribute. WCF finds each one by the name "End"
        ''' plus the operation name. Renaming one half of a Begin/End pair without the other leaves
        ''' the contract invalid when it is loaded.
        ''' </summary>
        Function EndCreateNewVersion(ByVal e As IAsyncResult) As CreateNewVersion.Response

        ''' <summary>
        ''' Load.Request resolves through this file's ConfigurableBookService import, so it is a
        ''' different type from the contact service Load.Request.
        ''' </summary>
        <OperationContract()> _
        Function Load(ByVal request As Load.Request) As Load.Response
        ''' <summary>
        ''' The callback runs when the call completes. The [object] argument comes back unchanged
        ''' through the IAsyncResult's AsyncState, which lets the caller carry its own context into
        ''' EndLoad.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoad(ByVal request As Load.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' EndLoad returns the Load.Response for the matching BeginLoad. It rethrows any fault the
        ''' call raised, so error handling for the async form belongs around this call, not around
        ''' BeginLoad.
        ''' </summary>
        Function EndLoad(ByVal e As IAsyncResult) As Load.Response

        ''' <summary>
        ''' Each Request and Response is a nested type of the message class named after its
        ''' operation, resolved through the Messages.ConfigurableBookService import. The
        ''' DataContractFormat attribute on the interface means these types go over the wire through
        ''' DataContractSerializer.
        ''' </summary>
        <OperationContract()> _
        Function LoadAvailableVersions(ByVal request As LoadAvailableVersions.Request) As LoadAvailableVersions.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadAvailableVersions(ByVal request As LoadAvailableVersions.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAvailableVersions(ByVal e As IAsyncResult) As LoadAvailableVersions.Response

        ''' <summary>
        ''' Each operation takes one request object and returns one response. New inputs belong as
        ''' members of the Request type, not as extra parameters, which keeps the synchronous
        ''' signature and its Begin/End pair unchanged.
        ''' </summary>
        <OperationContract()> _
        Function Save(ByVal request As Save.Request) As Save.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSave(ByVal request As Save.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSave(ByVal e As IAsyncResult) As Save.Response

        ''' <summary>
        ''' SaveNew and Save are separate operations with separate message types. Merging them into
        ''' overloads would need explicit Name values to stay valid.
        ''' </summary>
        <OperationContract()> _
        Function SaveNew(ByVal request As SaveNew.Request) As SaveNew.Response
        ''' <summary>
        ''' The Begin method's request type must match the synchronous SaveNew's request type. WCF
        ''' checks that the two forms of one operation agree and rejects the contract if they
        ''' differ.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSaveNew(ByVal request As SaveNew.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' An End method takes only the IAsyncResult from its own Begin call. Passing one from a
        ''' different Begin call is invalid under the asynchronous pattern.
        ''' </summary>
        Function EndSaveNew(ByVal e As IAsyncResult) As SaveNew.Response

        ''' <summary>
        ''' ValidateBook and TestBook are separate operations with separate message types. A client
        ''' calls each one explicitly; nothing in this contract chains one to the other.
        ''' </summary>
        <OperationContract()> _
        Function ValidateBook(ByVal request As ValidateBook.Request) As ValidateBook.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginValidateBook(ByVal request As ValidateBook.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndValidateBook(ByVal e As IAsyncResult) As ValidateBook.Response

        ''' <summary>
        ''' No operation here sets IsOneWay, so every exchange is request-reply. The synchronous
        ''' form returns only once the reply arrives, and each End method hands back that reply's
        ''' Response.
        ''' </summary>
        <OperationContract()> _
        Function TestBook(ByVal request As TestBook.Request) As TestBook.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginTestBook(ByVal request As TestBook.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndTestBook(ByVal e As IAsyncResult) As TestBook.Response

        <OperationContract()> _
        Function ExtractPolicy(ByVal request As ExtractPolicy.Request) As ExtractPolicy.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginExtractPolicy(ByVal request As ExtractPolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndExtractPolicy(ByVal e As IAsyncResult) As ExtractPolicy.Response

        ''' <summary>
        ''' ExtractPolicyForm has its own request and response types, separate from ExtractPolicy's.
        ''' A change to one extraction message leaves the other operation's contract as it is.
        ''' </summary>
        <OperationContract()> _
        Function ExtractPolicyForm(ByVal request As ExtractPolicyForm.Request) As ExtractPolicyForm.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginExtractPolicyForm(ByVal request As ExtractPolicyForm.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndExtractPolicyForm(ByVal e As IAsyncResult) As ExtractPolicyForm.Response

        <OperationContract()> _
        Function DeleteAnalysis(ByVal request As DeleteAnalysis.Request) As DeleteAnalysis.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginDeleteAnalysis(ByVal request As DeleteAnalysis.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndDeleteAnalysis(ByVal e As IAsyncResult) As DeleteAnalysis.Response

        ''' <summary>
        ''' Adding, removing or renaming an operation changes the published metadata. Client proxies
        ''' generated from the old metadata will not see the change.
        ''' </summary>
        <OperationContract()> _
        Function ExtractPoliciesToTestRateVersions(ByVal request As ExtractPoliciesToTestRateVersions.Request) As ExtractPoliciesToTestRateVersions.Response
        ''' <summary>
        ''' The Begin method's name must be exactly "Begin" plus the operation name for WCF to pair
        ''' it with the synchronous method. A longer operation name like this one is easy to mistype
        ''' in one of the three declarations.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginExtractPoliciesToTestRateVersions(ByVal request As ExtractPoliciesToTestRateVersions.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndExtractPoliciesToTestRateVersions(ByVal e As IAsyncResult) As ExtractPoliciesToTestRateVersions.Response

        <OperationContract()> _
        Function ExtractPoliciesToRate(ByVal request As ExtractPoliciesToRate.Request) As ExtractPoliciesToRate.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginExtractPoliciesToRate(ByVal request As ExtractPoliciesToRate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndExtractPoliciesToRate(ByVal e As IAsyncResult) As ExtractPoliciesToRate.Response

        ''' <summary>
        ''' LoadAnalysis, SaveAnalysis and DeleteAnalysis are three separate operations with their
        ''' own message types. A client that loads, changes and saves an analysis makes distinct
        ''' round trips.
        ''' </summary>
        <OperationContract()> _
        Function LoadAnalysis(ByVal request As LoadAnalysis.Request) As LoadAnalysis.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadAnalysis(ByVal request As LoadAnalysis.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAnalysis(ByVal e As IAsyncResult) As LoadAnalysis.Response

        <OperationContract()> _
        Function SaveAnalysis(ByVal request As SaveAnalysis.Request) As SaveAnalysis.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSaveAnalysis(ByVal request As SaveAnalysis.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSaveAnalysis(ByVal e As IAsyncResult) As SaveAnalysis.Response

        ''' <summary>
        ''' Every operation here also has an async form. A client proxy built from this contract can
        ''' choose per call between blocking and callback styles, with no change on the service
        ''' side.
        ''' </summary>
        <OperationContract()> _
        Function RatePolicy(ByVal request As RatePolicy.Request) As RatePolicy.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginRatePolicy(ByVal request As RatePolicy.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndRatePolicy(ByVal e As IAsyncResult) As RatePolicy.Response

        ''' <summary>
        ''' This is exposed like any other operation, with the same sync and async forms, so it is
        ''' reachable by any client of this contract.
        ''' </summary>
        <OperationContract()> _
        Function PerformanceTestStub(ByVal request As PerformanceTestStub.Request) As PerformanceTestStub.Response
        ''' <summary>
        ''' The async form of this operation is paired the same way as the others. It shares the
        ''' PerformanceTestStub operation name and its message types.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginPerformanceTestStub(ByVal request As PerformanceTestStub.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndPerformanceTestStub(ByVal e As IAsyncResult) As PerformanceTestStub.Response

        ''' <summary>
        ''' GenerateBook uses the same three-method shape as the rest. A new operation added here
        ''' needs a synchronous method, a Begin method with AsyncPattern:=True, and a matching End
        ''' method to fit the contract.
        ''' </summary>
        <OperationContract()> _
        Function GenerateBook(ByVal request As GenerateBook.Request) As GenerateBook.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginGenerateBook(ByVal request As GenerateBook.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndGenerateBook(ByVal e As IAsyncResult) As GenerateBook.Response

    End Interface

End Namespace
