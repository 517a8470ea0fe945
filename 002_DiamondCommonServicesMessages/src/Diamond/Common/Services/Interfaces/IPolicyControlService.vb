' Declares the WCF contract for policy control. It covers setting the first written date, looking
' up a policy id from a policy number, fetching full or limited policy data, and saving and
' loading policy checklists, a checklist dashboard and notification records. Only the first two
' operations also have Begin/End asynchronous pairs; the rest are synchronous only. Every
' operation takes one Request message and returns one Response, and the contract inherits
' IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.PolicyControlService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' This file does not import System.ServiceModel, so each attribute is written fully qualified
    ''' to make the names resolve.
    ''' </summary>
    <System.ServiceModel.ServiceContract()> <System.ServiceModel.DataContractFormat()>
    Public Interface IPolicyControlService
        Inherits IServiceBaseWithIDisposable

#Region "Policy Core Data"

        <System.ServiceModel.OperationContract()>
        Function SetFirstWrittenDate(ByVal request As SetFirstWrittenDate.Request) As SetFirstWrittenDate.Response

        ''' <summary>
        ''' This asynchronous half maps onto the same operation as SetFirstWrittenDate, so its
        ''' Request and Response types must match that method's.
        ''' </summary>
        <System.ServiceModel.OperationContract(AsyncPattern:=True)>
        Function BeginSetFirstWrittenDate(ByVal request As SetFirstWrittenDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSetFirstWrittenDate(ByVal e As IAsyncResult) As SetFirstWrittenDate.Response

        <System.ServiceModel.OperationContract()>
        Function GetIdFromPolicyNumber(ByVal request As GetIdFromPolicyNumber.Request) As GetIdFromPolicyNumber.Response

        <System.ServiceModel.OperationContract(AsyncPattern:=True)>
        Function BeginGetIdFromPolicyNumber(ByVal request As GetIdFromPolicyNumber.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetIdFromPolicyNumber(ByVal e As IAsyncResult) As GetIdFromPolicyNumber.Response

#End Region
#Region "Get Data"

        ''' <summary>
        ''' From here on there are no Begin/End pairs, so callers of these operations block until
        ''' the Response arrives.
        ''' </summary>
        <System.ServiceModel.OperationContract()>
        Function GetLimitedPolicyData(ByVal request As GetLimitedPolicyData.Request) As GetLimitedPolicyData.Response

        <System.ServiceModel.OperationContract()>
        Function GetPolicyData(ByVal request As GetPolicyData.Request) As GetPolicyData.Response

#End Region
#Region "PolicyChecklist"
        <System.ServiceModel.OperationContract()>
        Function SavePolicyChecklistItems(ByVal request As SavePolicyChecklistItems.Request) As SavePolicyChecklistItems.Response

        <System.ServiceModel.OperationContract()>
        Function LoadPolicyChecklist(ByVal request As LoadPolicyChecklist.Request) As LoadPolicyChecklist.Response

        <System.ServiceModel.OperationContract()>
        Function LoadPolicyChecklistDashboard(ByVal request As LoadPolicyChecklistDashboard.Request) As LoadPolicyChecklistDashboard.Response

        <System.ServiceModel.OperationContract()>
        Function LoadNotificationRecords(ByVal request As LoadNotificationRecords.Request) As LoadNotificationRecords.Response
#End Region


    End Interface

End Namespace
