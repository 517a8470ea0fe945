' Declares the WCF contract for resubmitting data to the DMV, loading a configuration list,
' processing a report and validating a vehicle. Each operation has a Request and Response type
' nested under an operation-named type in the DMVService messages namespace. Every operation is
' offered both as a blocking call and as a Begin/End asynchronous pair, where End takes the
' IAsyncResult that Begin returned.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.DMVService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' Uses the DataContractSerializer for all messages on this contract.
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface IDMVService
        Inherits IServiceBaseWithIDisposable

        <OperationContract()> _
        Function ResubmitToDMVLoad(ByVal request As ResubmitToDMVLoad.Request) As ResubmitToDMVLoad.Response
        ''' <summary>
        ''' WCF strips the Begin prefix, so this is the same ResubmitToDMVLoad operation as the
        ''' blocking call; only the client's calling style differs.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginResubmitToDMVLoad(ByVal request As ResubmitToDMVLoad.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndResubmitToDMVLoad(ByVal e As IAsyncResult) As ResubmitToDMVLoad.Response

        <OperationContract()> _
        Function ResubmitToDMVSave(ByVal request As ResubmitToDMVSave.Request) As ResubmitToDMVSave.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginResubmitToDMVSave(ByVal request As ResubmitToDMVSave.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndResubmitToDMVSave(ByVal e As IAsyncResult) As ResubmitToDMVSave.Response

        <OperationContract()> _
        Function LoadConfigurationList(ByVal request As LoadConfigurationList.Request) As LoadConfigurationList.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadConfigurationList(ByVal request As LoadConfigurationList.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadConfigurationList(ByVal e As IAsyncResult) As LoadConfigurationList.Response


        ''' <summary>
        ''' Same pattern as above: one blocking method plus a Begin/End pair, with only Begin
        ''' carrying the async attribute.
        ''' </summary>
        <OperationContract()> _
        Function ProcessReport(ByVal request As ProcessReport.Request) As ProcessReport.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginProcessReport(ByVal request As ProcessReport.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndProcessReport(ByVal e As IAsyncResult) As ProcessReport.Response

        <OperationContract()> _
        Function ValidateVehicleForDMV(ByVal request As ValidateVehicleForDMV.Request) As ValidateVehicleForDMV.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginValidateVehicleForDMV(ByVal request As ValidateVehicleForDMV.Request, callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Ends the pair begun by BeginValidateVehicleForDMV and returns the same Response type as
        ''' the blocking ValidateVehicleForDMV call.
        ''' </summary>
        Function EndValidateVehicleForDMV(ByVal e As IAsyncResult) As ValidateVehicleForDMV.Response

    End Interface
End Namespace
