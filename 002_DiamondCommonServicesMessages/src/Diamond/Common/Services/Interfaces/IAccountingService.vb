Imports Diamond.Common.Services.Messages
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' WCF interface for dealing with accounting
    ''' </summary>
    <ServiceContract, DataContractFormat>
    Public Interface IAccountingService

        Inherits IServiceBaseWithIDisposable
        ''' <summary>
        ''' Apply a cash item from suspense to one or more policy payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for apply a cash item from suspense to one or more policy payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of apply a cash item from suspense to one or more policy payments request operation
        ''' </returns>
        <OperationContract()> Function ApplySuspenseCash(ByVal request As Diamond.Common.Services.Messages.AccountingService.ApplySuspenseCash.Request) As Diamond.Common.Services.Messages.AccountingService.ApplySuspenseCash.Response

        ''' <summary>
        ''' Asynchronously operates a cash item from suspense to one or more policy payments 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for apply a cash item from suspense to one or more policy payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginApplySuspenseCash(ByVal request As Diamond.Common.Services.Messages.AccountingService.ApplySuspenseCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously operates a cash item from suspense to one or more policy payments 
        ''' </summary>
        ''' <returns>
        ''' The results of the async operate a cash item from suspense to one or more policy payments call
        ''' </returns>
        Function EndApplySuspenseCash(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.ApplySuspenseCash.Response


        ''' <summary>
        ''' Load all agency activity between specified date ranges.
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load all agency activity between specified date ranges
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load all agency activity between specified date ranges request operation
        ''' </returns>
        <OperationContract()> Function LoadAgencyActivity(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyActivity.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyActivity.Response

        ''' <summary>
        ''' Asynchronously calls the load all agency activity between specified date ranges 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load all agency activity between specified date ranges
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencyActivity(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyActivity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously calls the load all agency activity between specified date ranges. 
        ''' </summary>
        ''' <returns>
        ''' The results of the async load all agency activity between specified date ranges call
        ''' </returns>
        Function EndLoadAgencyActivity(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyActivity.Response

        ''' <summary>
        ''' Load Company State Lobs by Co code
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load Company State Lobs by Co code
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of get Company State Lobs by Co code operation
        ''' </returns>
        <OperationContract()>
        Function LoadCompanyStateLob(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadCompanyStateLob.Request) As Diamond.Common.Services.Messages.AccountingService.LoadCompanyStateLob.Response

        ''' <summary>
        ''' Asynchronously gets Company State Lob by CO code 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load Company State Lobs by Co code
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadCompanyStateLob(
                            ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadCompanyStateLob.Request,
                            ByVal callback As AsyncCallback,
                            ByVal [object] As Object
                        ) As IAsyncResult

        ''' <summary>
        ''' Asynchronously calls the load Company State Lob
        ''' </summary>
        ''' <returns>
        ''' The results of the async load Company State Lob call
        ''' </returns>
        Function EndLoadCompanyStateLob(
                            ByVal e As IAsyncResult
                        ) As Diamond.Common.Services.Messages.AccountingService.LoadCompanyStateLob.Response

        ''' <summary>
        ''' Load the bill methods
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load the bill methods
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load the bill methods operation
        ''' </returns>
        <OperationContract> Function LoadBillMethod(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadBillMethod.Request) As Diamond.Common.Services.Messages.AccountingService.LoadBillMethod.Response

        ''' <summary>
        ''' Asynchronously loads the bill methods
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load the bill methods
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadBillMethod(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadBillMethod.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously calls the load bill methods 
        ''' </summary>
        ''' <returns>
        ''' The results of the async load bill methods call
        ''' </returns>
        Function EndLoadBillMethod(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadBillMethod.Response

        ''' <summary>
        ''' Loads Agency Payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load agency payments operation
        ''' </returns>
        <OperationContract> Function LoadAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyPayments.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyPayments.Response

        ''' <summary>
        ''' Asynchronously loads agency payment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyPayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously loads agency payments
        ''' </summary>
        ''' <returns>
        ''' The results of the async call
        ''' </returns>
        Function EndLoadAgencyPayments(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyPayments.Response

        ''' <summary>
        ''' Loads Agency Receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency receipts
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load agency receipts operation
        ''' </returns>
        <OperationContract()> Function LoadAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceipts.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceipts.Response

        ''' <summary>
        ''' Asynchronously loads agency receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency receipts
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceipts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously loads agency receipts
        ''' </summary>
        ''' <returns>
        ''' The results of the async call
        ''' </returns>
        Function EndLoadAgencyReceipts(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceipts.Response

        ''' <summary>
        ''' Delete existing agency receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for delete agency receipts
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of delete agency receipts operation
        ''' </returns>
        <OperationContract> Function DeleteAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyReceipts.Request) As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyReceipts.Response

        ''' <summary>
        ''' Asynchronously deletes Agency Receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for delete agency receipts
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginDeleteAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyReceipts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously deletes agency receipts
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndDeleteAgencyReceipts(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyReceipts.Response

        ''' <summary>
        ''' Delete existing Agency Payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for delete agency payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of delete agency payments operation
        ''' </returns>
        <OperationContract> Function DeleteAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyPayments.Request) As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyPayments.Response

        ''' <summary>
        ''' Asynchronously deletes Agency Payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for delete agency Payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginDeleteAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyPayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously deletes agency Payments
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndDeleteAgencyPayments(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.DeleteAgencyPayments.Response

        ''' <summary>
        ''' Post Processed Agency Payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for post agency payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of post agency payments operation
        ''' </returns>
        <OperationContract> Function PostAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.PostAgencyPayments.Request) As Diamond.Common.Services.Messages.AccountingService.PostAgencyPayments.Response

        ''' <summary>
        ''' Asynchronously Posts Processed Agency Payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for post agency payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginPostAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.PostAgencyPayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously posts agency Payments
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndPostAgencyPayments(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.PostAgencyPayments.Response

        ''' <summary>
        ''' Post agency receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for post agency receipts
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of post agency receipts operation
        ''' </returns>
        <OperationContract> Function PostAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.PostAgencyReceipts.Request) As Diamond.Common.Services.Messages.AccountingService.PostAgencyReceipts.Response

        ''' <summary>
        ''' Asynchronously posts agency receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for post agency receipts
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginPostAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.PostAgencyReceipts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously posts agency receipts
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndPostAgencyReceipts(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.PostAgencyReceipts.Response

        ''' <summary>
        ''' Load agencies by company state lob
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agencies by company state lob
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load agencies by company state lob operation
        ''' </returns>
        <OperationContract> Function LoadAgencybasedOnCompanyStateLobId(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencybasedOnCompanyStateLobId.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencybasedOnCompanyStateLobId.Response

        ''' <summary>
        ''' Asynchronously load agencies by company state lob
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agencies by company state lob
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencybasedOnCompanyStateLobId(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencybasedOnCompanyStateLobId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously retrieves the results of the call to load agencies by company state lob
        ''' </summary>
        ''' <returns>
        ''' The results of the async load agencies by company state lob call
        ''' </returns>
        Function EndLoadAgencybasedOnCompanyStateLobId(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencybasedOnCompanyStateLobId.Response


        ''' <summary>
        ''' Loads Agency Code by Agency Id
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load Agy Code by Agy Id
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load Agy Code by Agy Id operation
        ''' </returns>
        <OperationContract> Function LoadAgencyCode(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyCode.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyCode.Response

        ''' <summary>
        ''' Asynchronously loads Agency Code
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load Agy Code by Agy Id
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencyCode(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyCode.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously loads Agency Code
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndLoadAgencyCode(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyCode.Response

        ''' <summary>
        ''' Loads Agency Receipt Item Info
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load  Agency Receipt Item Info
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load  Agency Receipt Item Info operation
        ''' </returns>
        <OperationContract> Function LoadAgencyReceiptItemInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceiptItemInfo.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceiptItemInfo.Response

        ''' <summary>
        ''' Asynchronously Loads Agency Receipt Item Info
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load  Agency Receipt Item Info
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencyReceiptItemInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceiptItemInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously loads Agency Receipt Item Info
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndLoadAgencyReceiptItemInfo(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyReceiptItemInfo.Response

        ''' <summary>
        ''' Runs tests for the accounting business logic
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for run developer tests
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of run developer tests operation
        ''' </returns>
        <OperationContract> Function RunDeveloperTests(ByVal request As Diamond.Common.Services.Messages.AccountingService.RunDeveloperTests.Request) As Diamond.Common.Services.Messages.AccountingService.RunDeveloperTests.Response

        ''' <summary>
        ''' Runs tests for the accounting business logic
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for run developer tests
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginRunDeveloperTests(ByVal request As Diamond.Common.Services.Messages.AccountingService.RunDeveloperTests.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously calls the run developer tests method in dataservice to retrieve the results of the call
        ''' </summary>
        ''' <returns>
        ''' The results of the async run developer tests call
        ''' </returns>
        Function EndRunDeveloperTests(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.RunDeveloperTests.Response

        ''' <summary>
        ''' Load Suspense Account Cash
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Load Suspense Account Cash
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of Load Suspense Account Cash operation
        ''' </returns>
        <OperationContract> Function LoadSuspenseAccountCash(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccountCash.Request) As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccountCash.Response

        ''' <summary>
        ''' Asynchronously Load Suspense Account Cash
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Load Suspense Account Cash
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadSuspenseAccountCash(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccountCash.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously Load Suspense Account Cash
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndLoadSuspenseAccountCash(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccountCash.Response

        ''' <summary>
        ''' Command to save agency receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save agency receipts 
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of save agency receipts operation
        ''' </returns>
        <OperationContract()> Function SaveAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyReceipts.Request) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyReceipts.Response

        ''' <summary>
        ''' Asynchronously saves agency receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save agency receipts
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginSaveAgencyReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyReceipts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to save agency receipts
        ''' </summary>
        ''' <returns>
        ''' The results of the async save agency receipts
        ''' </returns>
        Function EndSaveAgencyReceipts(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyReceipts.Response


        ''' <summary>
        ''' Load For Suspense Account Adjustment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load For Suspense Account Adjustment
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of Load For Suspense Account Adjustment 
        ''' </returns>
        <OperationContract> Function LoadForSuspenseAccountAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadForSuspenseAccountAdjustment.Request) As Diamond.Common.Services.Messages.AccountingService.LoadForSuspenseAccountAdjustment.Response
        ''' <summary>
        ''' Asynchronously Load For Suspense Account Adjustment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load For Suspense Account Adjustment
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadForSuspenseAccountAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadForSuspenseAccountAdjustment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously Load For Suspense Account Adjustment
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndLoadForSuspenseAccountAdjustment(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadForSuspenseAccountAdjustment.Response

        ''' <summary>
        ''' Delete Batch Waive Records
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Delete batch Waive Records
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of Delete batch Waive Records  operation
        ''' </returns>
        <OperationContract> Function DeleteBatchWaiveRecords(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteBatchWaiveRecords.Request) As Diamond.Common.Services.Messages.AccountingService.DeleteBatchWaiveRecords.Response

        ''' <summary>
        ''' Asynchronously deletes Batch Waive Records
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Delete batch Waive Records
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginDeleteBatchWaiveRecords(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteBatchWaiveRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Asynchronously deletes Batch Waive Records
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndDeleteBatchWaiveRecords(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.DeleteBatchWaiveRecords.Response

        ''' <summary>
        ''' Delete Policy Payment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Delete Policy Payment 
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of Delete Policy Payment operation
        ''' </returns>
        <OperationContract> Function DeletePolicyPayment(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeletePolicyPayment.Request) As Diamond.Common.Services.Messages.AccountingService.DeletePolicyPayment.Response

        ''' <summary>
        ''' Asynchronously Delete Policy Payment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Delete Policy Payment
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginDeletePolicyPayment(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeletePolicyPayment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously Delete Policy Payment
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndDeletePolicyPayment(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.DeletePolicyPayment.Response

        ''' <summary>
        ''' Save Agency Payments
        ''' </summary>
        ''' <param name="request">
        '''The request object required for save agency payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of save agency payments operation
        ''' </returns>
        <OperationContract()>
        Function SaveAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyPayments.Request) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyPayments.Response

        ''' <summary>
        ''' Asynchronously Save Agency Payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save agency payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveAgencyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyPayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to save agency payments 
        ''' </summary>
        ''' <returns>
        ''' The results of the async save agency payments 
        ''' </returns>
        Function EndSaveAgencyPayments(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyPayments.Response

        ''' <summary>
        ''' delete lockbox batch from the system, if batch invalid
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for delete lockbox batch
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of delete lockbox batch operation
        ''' </returns>
        <OperationContract()>
        Function DeleteLockboxBatch(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteLockboxBatch.Request) As Diamond.Common.Services.Messages.AccountingService.DeleteLockboxBatch.Response

        ''' <summary>
        ''' asynchronously delete lockbox batch from the system, if batch invalid
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for delete lockbox batch
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteLockboxBatch(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeleteLockboxBatch.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        '''Deletes lockbox batch from the system, if batch invalid
        ''' </summary>
        ''' <returns>
        ''' The results of the async delete lockbox batch 
        ''' </returns>
        Function EndDeleteLockboxBatch(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.DeleteLockboxBatch.Response

        ''' <summary>
        ''' Save Lockbox Data
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save lockbox data 
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of save lockbox data operation
        ''' </returns>
        <OperationContract()>
        Function SaveLockboxData(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveLockboxData.Request) As Diamond.Common.Services.Messages.AccountingService.SaveLockboxData.Response

        ''' <summary>
        ''' asynchronously save lockbox data 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save lockbox data
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveLockboxData(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveLockboxData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Save lockbox data
        ''' </summary>
        ''' <returns>
        ''' The results of the async save lockbox data
        ''' </returns>
        Function EndSaveLockboxData(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.SaveLockboxData.Response

        ''' <summary>
        ''' Load Batch Waive Queue
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load batch waive queue
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load batch waive queue operation
        ''' </returns>
        <OperationContract()> Function LoadBatchWaiveQueue(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadBatchWaiveQueue.Request) As Diamond.Common.Services.Messages.AccountingService.LoadBatchWaiveQueue.Response

        ''' <summary>
        ''' Asynchronously load batch waive queue
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load batch waive queue
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadBatchWaiveQueue(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadBatchWaiveQueue.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' Asynchronously load batch waive queue
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndLoadBatchWaiveQueue(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadBatchWaiveQueue.Response

        ''' <summary>
        ''' Load Accounting Batch Waive Records
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load Account Batch Waive Record 
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load accounting batch waive record operation
        ''' </returns>
        <OperationContract()> Function LoadAccountingBatchWaiveRecords(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAccountingBatchWaiveRecords.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAccountingBatchWaiveRecords.Response

        ''' <summary>
        ''' Asynchronously load accounting batch waive records
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load accounting batch waive record
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAccountingBatchWaiveRecords(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAccountingBatchWaiveRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to load accounting batch waive records
        ''' </summary>
        ''' <returns>
        ''' The results of the async load accounting batch waive records
        ''' </returns>
        Function EndLoadAccountingBatchWaiveRecords(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAccountingBatchWaiveRecords.Response

        ''' <summary>
        ''' Save Policy Payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save policy payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of save policy payments operation
        ''' </returns>
        <OperationContract()> Function SavePolicyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.SavePolicyPayments.Request) As Diamond.Common.Services.Messages.AccountingService.SavePolicyPayments.Response

        ''' <summary>
        ''' Asynchronously save policy payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save policy payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginSavePolicyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.SavePolicyPayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to save policy payments
        ''' </summary>
        ''' <returns>
        ''' The results of the async save policy payments call
        ''' </returns>
        Function EndSavePolicyPayments(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.SavePolicyPayments.Response

        ''' <summary>
        ''' Waive batch records
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for waive batch records
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of waive batch records operation
        ''' </returns>
        <OperationContract()> Function WaiveBatchRecords(ByVal request As Diamond.Common.Services.Messages.AccountingService.WaiveBatchRecords.Request) As Diamond.Common.Services.Messages.AccountingService.WaiveBatchRecords.Response

        ''' <summary>
        ''' Asynchronously waive batch records
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for waive batch records
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginWaiveBatchRecords(ByVal request As Diamond.Common.Services.Messages.AccountingService.WaiveBatchRecords.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously to waive batch records 
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndWaiveBatchRecords(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.WaiveBatchRecords.Response
        ''' <summary>
        ''' Load all policy payments based on batchnumber
        ''' </summary>
        ''' <param name="request">
        ''' The request object required to load all policy payments based on batchnumber
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load all policy payments based on batchnumber operation
        ''' </returns>
        <OperationContract()> Function LoadPolicyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPayments.Request) As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPayments.Response

        ''' <summary>
        ''' Asynchronously load all policy payments based on batchnumber
        ''' </summary>
        ''' <param name="request">
        ''' The request object required to load all policy payments based on batchnumber
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadPolicyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to load policy payments
        ''' </summary>
        ''' <returns>
        ''' The results of the async load policy payments call
        ''' </returns>
        Function EndLoadPolicyPayments(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPayments.Response

        ''' <summary>
        ''' Post processed policy payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for post policy payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of post policy payments operation
        ''' </returns>
        <OperationContract()> Function PostPolicyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.PostPolicyPayments.Request) As Diamond.Common.Services.Messages.AccountingService.PostPolicyPayments.Response

        ''' <summary>
        ''' Asynchronously post processed policy payments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for post policy payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginPostPolicyPayments(ByVal request As Diamond.Common.Services.Messages.AccountingService.PostPolicyPayments.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to post policy payments
        ''' </summary>
        ''' <returns>
        ''' The results of the async post policy payments call
        ''' </returns>
        Function EndPostPolicyPayments(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.PostPolicyPayments.Response

        ''' <summary>
        ''' Process agency bill batch payment adjustment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for process agency bill batch paymnet adjustment
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of process agency bill batch payment adjustment operation
        ''' </returns>
        <OperationContract()> Function ProcessAgencyBillBatchPaymentAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.ProcessAgencyBillBatchPaymentAdjustment.Request) As Diamond.Common.Services.Messages.AccountingService.ProcessAgencyBillBatchPaymentAdjustment.Response

        ''' <summary>
        ''' Asynchronously process agency bill batch payment adjustment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for process agency bill batch paymnet adjustment
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginProcessAgencyBillBatchPaymentAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.ProcessAgencyBillBatchPaymentAdjustment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to process agency bill batch paymnet adjustment
        ''' </summary>
        ''' <returns>
        ''' The results of the async agency bill payment adjustment call
        ''' </returns>
        Function EndProcessAgencyBillBatchPaymentAdjustment(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.ProcessAgencyBillBatchPaymentAdjustment.Response

        ''' <summary>
        ''' Loads Cash Entry Detail Info
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for loads cash entry detail info
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of loads cash entry detail info  operation
        ''' </returns>
        <OperationContract()> Function LoadCashEntryDetailInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadCashEntryDetailInfo.Request) As Diamond.Common.Services.Messages.AccountingService.LoadCashEntryDetailInfo.Response

        ''' <summary>
        ''' Asynchronously Loads Cash Entry Detail Info
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load cash entry detial info 
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadCashEntryDetailInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadCashEntryDetailInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to Load Cash Entry Detail Info
        ''' </summary>
        ''' <returns>
        ''' The results of the async Load Cash Entry Detail Info call
        ''' </returns>
        Function EndLoadCashEntryDetailInfo(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadCashEntryDetailInfo.Response

        ''' <summary>
        ''' Loads Policy Payment Item Info
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for loads policy payment item info 
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of loads policy payment item info  operation
        ''' </returns>
        <OperationContract()> Function LoadPolicyPaymentItemInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPaymentItemInfo.Request) As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPaymentItemInfo.Response

        ''' <summary>
        ''' Asynchronously Loads Policy Payment Item Info
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load policy payment item info
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadPolicyPaymentItemInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPaymentItemInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to load policy payment item info
        ''' </summary>
        ''' <returns>
        ''' The results of the async load policy payment item info call
        ''' </returns>
        Function EndLoadPolicyPaymentItemInfo(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadPolicyPaymentItemInfo.Response

        ''' <summary>
        '''Implement import lockbox payment function
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for import lockbox payments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of import lockbox payment operation
        ''' </returns>
        <OperationContract()>
        Function ImportLockboxPayment(ByVal request As Diamond.Common.Services.Messages.AccountingService.ImportLockboxPayment.Request) As Diamond.Common.Services.Messages.AccountingService.ImportLockboxPayment.Response

        ''' <summary>
        ''' asynchronously import lockbox payment 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for import lockbox payments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginImportLockboxPayment(ByVal request As Diamond.Common.Services.Messages.AccountingService.ImportLockboxPayment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' import lockbox payment
        ''' </summary>
        ''' <returns>
        ''' The results of the async import lockbox payment call
        ''' </returns>
        Function EndImportLockboxPayment(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.ImportLockboxPayment.Response

        ''' <summary>
        ''' Load lockbox information 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load lockbox info
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load lockbox info operation
        ''' </returns>
        <OperationContract()>
        Function LoadLockboxInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadLockboxInfo.Request) As Diamond.Common.Services.Messages.AccountingService.LoadLockboxInfo.Response

        ''' <summary>
        ''' asynchronously load lockbox info 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load lockbox info
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadLockboxInfo(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadLockboxInfo.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Load lockbox information
        ''' </summary>
        ''' <returns>
        ''' The results of the async Load Lockbox info call
        ''' </returns>
        Function EndLoadLockboxInfo(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadLockboxInfo.Response

        ''' <summary>
        ''' Save agency activity adjustments
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save agency activity adjustments
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of save agency activity adjustments operation
        ''' </returns>
        <OperationContract()> Function SaveAgencyActivityAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyActivityAdjustment.Request) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyActivityAdjustment.Response

        ''' <summary>
        ''' Asynchronously saves agency activity adjustment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save agency activity adjustments
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginSaveAgencyActivityAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyActivityAdjustment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to save agency activity adjustment 
        ''' </summary>
        ''' <returns>
        ''' The results of the async save agency activity adjustment 
        ''' </returns>
        Function EndSaveAgencyActivityAdjustment(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyActivityAdjustment.Response

        ''' <summary>
        ''' Begin Lockbox File Import
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for begin lockbox file import
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of begin lockbox file import operation
        ''' </returns>
        <OperationContract()> Function BeginLockboxFileImport(ByVal request As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImport.Request) As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImport.Response

        ''' <summary>
        ''' Begin to Lockbox File Import
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for begin lockbox file import
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginBeginLockboxFileImport(ByVal request As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImport.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of begin lockbox file import 
        ''' </summary>
        ''' <returns>
        ''' The results of the begin lockbox file import 
        ''' </returns>
        Function EndBeginLockboxFileImport(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImport.Response

        ''' <summary>
        ''' Begin lockbox file import with file content 
        ''' </summary>
        <OperationContract()>
        Function BeginLockboxFileImportWithFileContent(ByVal request As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImportWithFileContent.Request) As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImportWithFileContent.Response

        ''' <summary>
        ''' Begin lockbox file import with file content
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginBeginLockboxFileImportWithFileContent(ByVal request As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImportWithFileContent.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Begin lockbox file import with file content
        ''' </summary>
        Function EndBeginLockboxFileImportWithFileContent(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.BeginLockboxFileImportWithFileContent.Response

        ''' <summary>
        ''' Load Suspense Accounts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Load Suspense Accounts
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load suspense accounts operation
        ''' </returns>
        <OperationContract()> Function LoadSuspenseAccounts(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccounts.Request) As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccounts.Response

        ''' <summary>
        ''' Asynchronously load suspense accounts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Load Suspense Accounts
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadSuspenseAccounts(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccounts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously to load suspense accounts
        ''' </summary>
        ''' <returns>
        ''' The response object containing the results of the call
        ''' </returns>
        Function EndLoadSuspenseAccounts(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadSuspenseAccounts.Response
        ''' <summary>
        ''' Save Agency Statement Adjustment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for agency statement adjustment
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of agency statement adjustment operation
        ''' </returns>
        <OperationContract()> Function SaveAgencyStatementAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementAdjustment.Request) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementAdjustment.Response

        ''' <summary>
        ''' asynchronously save agency statement adjustment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for agency statement adjustment
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginSaveAgencyStatementAdjustment(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementAdjustment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to save agency statement adjustment 
        ''' </summary>
        ''' <returns>
        ''' The results of the async save agency statement adjustment 
        ''' </returns>
        Function EndSaveAgencyStatementAdjustment(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementAdjustment.Response

        ''' <summary>
        ''' Loads Agency Bill Activities
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency bill activities 
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load agency bill activities operation
        ''' </returns>
        <OperationContract()> Function LoadAgencyBillActivity(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillActivity.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillActivity.Response

        ''' <summary>
        ''' Asynchronously Loads Agency Bill Activities
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency bill activities
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencyBillActivity(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillActivity.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to Load Agency Bill Activity
        ''' </summary>
        ''' <returns>
        ''' The results of the async Load Agency Bill Activity call
        ''' </returns>
        Function EndLoadAgencyBillActivity(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillActivity.Response
        ''' <summary>
        ''' Loads Agency Bill Payment Detail
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency bill payment detail
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load agency bill payment detail operation
        ''' </returns>
        <OperationContract()> Function LoadAgencyBillPaymentDetail(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillPaymentDetail.Request) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillPaymentDetail.Response

        ''' <summary>
        ''' Asynchronously Loads Agency Bill Payment Detail
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load agency bill payment detail
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAgencyBillPaymentDetail(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillPaymentDetail.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Load Agency BillPayment Detail
        ''' </summary>
        ''' <returns>
        ''' The results of the async Load Agency Bill Payment Detail
        ''' </returns>
        Function EndLoadAgencyBillPaymentDetail(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadAgencyBillPaymentDetail.Response
        ''' <summary>
        ''' Save Agency Statement Receipts 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save agency statement receipts  
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of save agency statement receipts operation
        ''' </returns>
        <OperationContract()> Function SaveAgencyStatementReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementReceipts.Request) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementReceipts.Response

        ''' <summary>
        ''' Asynchronously Save Agency Statement Receipts
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for save agency statement receipts
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginSaveAgencyStatementReceipts(ByVal request As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementReceipts.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Save Agency Statement Receipts
        ''' </summary>
        ''' <returns>
        ''' The results of the async Save Agency Statement Receipts
        ''' </returns>
        Function EndSaveAgencyStatementReceipts(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.SaveAgencyStatementReceipts.Response

        ''' <summary>
        ''' Create G/L Data File in XML format
        ''' </summary>
        ''' <param name="request">
        ''' The request object required to create GL data file in XML format
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of create G/L data file in XML format operation
        ''' </returns>
        <OperationContract()> Function CreateGLFileXML(ByVal request As Diamond.Common.Services.Messages.AccountingService.CreateGLFileXML.Request) As Diamond.Common.Services.Messages.AccountingService.CreateGLFileXML.Response

        ''' <summary>
        ''' Asynchronously create G/L data file in XML format
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for create G/L data file in XML format
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginCreateGLFileXML(ByVal request As Diamond.Common.Services.Messages.AccountingService.CreateGLFileXML.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to calculate the results of a call to create G/L data file in XML format 
        ''' </summary>
        ''' <returns>
        ''' The results of the async create G/L data file in XML format 
        ''' </returns>
        Function EndCreateGLFileXML(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.CreateGLFileXML.Response

        ''' <summary>
        ''' Delete Pending Suspense Payment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for delete pending suspense payment
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of delete pending suspense payment operation
        ''' </returns>
        <OperationContract()> Function DeletePendingSuspensePayment(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeletePendingSuspensePayment.Request) As Diamond.Common.Services.Messages.AccountingService.DeletePendingSuspensePayment.Response

        ''' <summary>
        ''' Asynchronously Delete Pending Suspense Payment
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Delete Pending Suspense Payment
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginDeletePendingSuspensePayment(ByVal request As Diamond.Common.Services.Messages.AccountingService.DeletePendingSuspensePayment.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Delete Pending Suspense Payment
        ''' </summary>
        ''' <returns>
        ''' The results of the async Delete Pending Suspense Payment
        ''' </returns>
        Function EndDeletePendingSuspensePayment(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.DeletePendingSuspensePayment.Response
        ''' <summary>
        ''' Begin Post Policy Payments Process
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for begin post policy payments process
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of begin post policy payments process operation
        ''' </returns>
        <OperationContract()> Function BeginPostPolicyPaymentsProcess(ByVal request As Diamond.Common.Services.Messages.AccountingService.BeginPostPolicyPaymentsProcess.Request) As Diamond.Common.Services.Messages.AccountingService.BeginPostPolicyPaymentsProcess.Response

        ''' <summary>
        ''' Asynchronously begin post policy payments process
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for begin post policy payments process
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginBeginPostPolicyPaymentsProcess(ByVal request As Diamond.Common.Services.Messages.AccountingService.BeginPostPolicyPaymentsProcess.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Begin Post Policy Payments Process
        ''' </summary>
        ''' <returns>
        ''' The results of the async Begin Post Policy Payments Process
        ''' </returns>
        Function EndBeginPostPolicyPaymentsProcess(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.BeginPostPolicyPaymentsProcess.Response

        ''' <summary>
        ''' Load Suspense Payments For Policy 
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for load suspense payments for policy
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of load suspense payments for policy operation
        ''' </returns>
        <OperationContract()> Function LoadSuspensePaymentsForPolicy(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadSuspensePaymentsForPolicy.Request) As Diamond.Common.Services.Messages.AccountingService.LoadSuspensePaymentsForPolicy.Response

        ''' <summary>
        ''' Asynchronously Load Suspense Payments For Policy
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Load Suspense Payments For Policy
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginLoadSuspensePaymentsForPolicy(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadSuspensePaymentsForPolicy.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Load Suspense Payments For Policy
        ''' </summary>
        ''' <returns>
        ''' The results of the async Load Suspense Payments For Policy
        ''' </returns>
        Function EndLoadSuspensePaymentsForPolicy(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.LoadSuspensePaymentsForPolicy.Response

        ''' <summary>
        ''' It will crete a new Monthly GL File in XML format.
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for process monthly GL file 
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of process monthly GL file  operation
        ''' </returns>
        <OperationContract()>
        Function ProcessMonthlyGLFile(ByVal request As Diamond.Common.Services.Messages.AccountingService.ProcessMonthlyGLFile.Request) As Diamond.Common.Services.Messages.AccountingService.ProcessMonthlyGLFile.Response

        ''' <summary>
        ''' Asynchronously process monthly GL file
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for process monthly GL file
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginProcessMonthlyGLFile(ByVal request As Diamond.Common.Services.Messages.AccountingService.ProcessMonthlyGLFile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to process monthly GL file
        ''' </summary>
        ''' <returns>
        ''' The results of the async process monthly GL file
        ''' </returns>
        Function EndProcessMonthlyGLFile(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.ProcessMonthlyGLFile.Response

        ''' <summary>
        ''' Process Automatic Lockbox
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for process automatic lockbox
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of process automatic lockbox operation
        ''' </returns>
        <OperationContract()> Function ProcessAutomaticLockbox(ByVal request As Diamond.Common.Services.Messages.AccountingService.ProcessAutomaticLockbox.Request) As Diamond.Common.Services.Messages.AccountingService.ProcessAutomaticLockbox.Response

        ''' <summary>
        ''' Asynchronously Process Automatic Lockbox
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for process Automatic Lockbox
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginProcessAutomaticLockbox(ByVal request As Diamond.Common.Services.Messages.AccountingService.ProcessAutomaticLockbox.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Process Automatic Lockbox
        ''' </summary>
        ''' <returns>
        ''' The results of the async Process Automatic Lockbox
        ''' </returns>
        Function EndProcessAutomaticLockbox(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.ProcessAutomaticLockbox.Response


        ''' <summary>
        ''' Create G/L data file in XML format for all batches for selected date IT WILL NOT CLOSE BATCHES
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for Create GL data file in xml format for all batches
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of Create GL data file in XML format for all batches operation
        ''' </returns>
        <OperationContract()> Function GetGLRawData(ByVal request As Diamond.Common.Services.Messages.AccountingService.GetGLRawData.Request) As Diamond.Common.Services.Messages.AccountingService.GetGLRawData.Response
        ''' <summary>
        ''' Asynchronously create G/L data file in XML format for all batches for selected date IT WILL NOT CLOSE BATCHES
        ''' </summary>
        ''' <param name="request">
        ''' The request object required for get G/L data file in XML format
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)> Function BeginGetGLRawData(ByVal request As Diamond.Common.Services.Messages.AccountingService.GetGLRawData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Asynchronously Get G/L XML Data
        ''' </summary>
        ''' <returns>
        ''' The results of get G/L data file in XML format
        ''' </returns>
        Function EndGetGLRawData(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.GetGLRawData.Response

        ''' <summary>
        ''' Create Agency 1099 File in xml format
        ''' </summary>
        ''' <param name="request">
        ''' The request object required to create agency 1099 file in xml format
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of create agency 1099 file in xml format operation
        ''' </returns>
        <OperationContract()>
        Function CreateAgency1099File(ByVal request As Diamond.Common.Services.Messages.AccountingService.CreateAgency1099File.Request) As Diamond.Common.Services.Messages.AccountingService.CreateAgency1099File.Response

        ''' <summary>
        ''' Asynchronously Create Agency 1099 File in xml format
        ''' </summary>
        ''' <param name="request">
        ''' The request object required to Create agency 1099 file in xml format
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateAgency1099File(ByVal request As Diamond.Common.Services.Messages.AccountingService.CreateAgency1099File.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Create Agency1099 File in xml format
        ''' </summary>
        ''' <returns>
        ''' The results of the async create agency 1099 file in xml format
        ''' </returns>
        Function EndCreateAgency1099File(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.CreateAgency1099File.Response

        ''' <summary>
        ''' Create Vendor 1099 File in xml format
        ''' </summary>
        ''' <param name="request">
        ''' The request object required to create vendor 1099 file in xml format
        ''' </param>
        ''' <returns>
        ''' The response object containing the results of create vendor 1099 file in xml format operation
        ''' </returns>
        <OperationContract()>
        Function CreateVendor1099File(ByVal request As Diamond.Common.Services.Messages.AccountingService.CreateVendor1099File.Request) As Diamond.Common.Services.Messages.AccountingService.CreateVendor1099File.Response

        ''' <summary>
        ''' Asynchronously Create Vendor 1099 File in xml format
        ''' </summary>
        ''' <param name="request">
        ''' The request object required to Create Vendor 1099 file in xml format
        ''' </param>
        ''' <param name="callback">
        ''' The async pattern requires a callback function to retrieve the results of the operation
        ''' </param>
        ''' <param name="object">
        ''' Additional information may be passed to the callback function via this object
        ''' </param>
        ''' <returns>
        ''' The IAsyncResult used to retrieve the results of the call
        ''' </returns>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateVendor1099File(ByVal request As Diamond.Common.Services.Messages.AccountingService.CreateVendor1099File.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Callback function that dataservice will use to Create Vendor1099 File in xml format
        ''' </summary>
        ''' <returns>
        ''' The results of the async create vendor 1099 file in xml format
        ''' </returns>
        Function EndCreateVendor1099File(ByVal e As IAsyncResult) As Diamond.Common.Services.Messages.AccountingService.CreateVendor1099File.Response


        ''' <summary>
        ''' Creates a new batch. Like the other batch operations below, it has only a synchronous
        ''' form, so callers block until the response arrives. To add an asynchronous form, declare
        ''' BeginCreateNewBatch with the same request type plus a callback and state object, marked
        ''' with OperationContract(AsyncPattern:=True). Then declare EndCreateNewBatch without
        ''' OperationContract, returning the same response type. WCF treats the Begin/End pair and
        ''' this method as one operation named CreateNewBatch, so their message types must match.
        ''' </summary>
        <OperationContract()>
        Function CreateNewBatch(ByVal request As Diamond.Common.Services.Messages.AccountingService.CreateNewBatch.Request) As Diamond.Common.Services.Messages.AccountingService.CreateNewBatch.Response
        ''' <summary>
        ''' Loads an open batch. The request and response types live under LoadOpenbatch, with a
        ''' lower-case b, while the operation is named LoadOpenBatch. Renaming either one changes a
        ''' contract name that clients are bound to. This operation has only a synchronous form. An
        ''' asynchronous pair would be BeginLoadOpenBatch and EndLoadOpenBatch using the same
        ''' LoadOpenbatch types.
        ''' </summary>
        <OperationContract()>
        Function LoadOpenBatch(ByVal request As Diamond.Common.Services.Messages.AccountingService.LoadOpenbatch.Request) As Diamond.Common.Services.Messages.AccountingService.LoadOpenbatch.Response
        ''' <summary>
        ''' Closes a batch, with only a synchronous form. This is the only operation in this
        ''' contract whose name says it closes batches. GetGLRawData is documented as not closing
        ''' batches, so a caller who needs the batches closed after pulling that data must call this
        ''' operation separately.
        ''' </summary>
        <OperationContract()>
        Function CloseBatch(ByVal request As Diamond.Common.Services.Messages.AccountingService.CloseBatch.Request) As Diamond.Common.Services.Messages.AccountingService.CloseBatch.Response

        ''' <summary>
        ''' Updates a batch, with only a synchronous form. As with the other operations here, the
        ''' request and response are serialized with the data contract serializer because the
        ''' interface is marked DataContractFormat. Any new request or response member must be
        ''' serializable that way.
        ''' </summary>
        <OperationContract()>
        Function UpdateBatch(ByVal request As Diamond.Common.Services.Messages.AccountingService.UpdateBatch.Request) As Diamond.Common.Services.Messages.AccountingService.UpdateBatch.Response

    End Interface

End Namespace
