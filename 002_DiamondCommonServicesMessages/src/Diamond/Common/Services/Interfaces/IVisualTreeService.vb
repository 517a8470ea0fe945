Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.VisualTreeService
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientByID
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientPoliciesByID
Imports Diamond.Common.Services.Messages.VisualTreeService.GetNextClientRecords
Imports Diamond.Common.Services.Messages.VisualTreeService.GetNextClientRecordsByName
Imports Diamond.Common.Services.Messages.VisualTreeService.GetPreviousClientRecords
Imports Diamond.Common.Services.Messages.VisualTreeService.GetNextClientPolicyRecords
Imports Diamond.Common.Services.Messages.VisualTreeService.GetNextClientPolicyRecordsByName
Imports Diamond.Common.Services.Messages.VisualTreeService.GetPolicyTopLevel
Imports Diamond.Common.Services.Messages.VisualTreeService.GetPolicyTopLevelArchivedQuote
Imports Diamond.Common.Services.Messages.VisualTreeService.GetPolicyHistory
Imports Diamond.Common.Services.Messages.VisualTreeService.GetPolicyQuotes
Imports Diamond.Common.Services.Messages.VisualTreeService.GetPolicyArchivedQuotes
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientByPolicyID
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientPolicyByPolicyID
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientByPolicyNumber
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientPolicyByPolicyNumber
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientsByBillingAcctNumber
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientsPoliciesByBillingAcctNumber
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientsByAVSClientCode
Imports Diamond.Common.Services.Messages.VisualTreeService.GetClientsPoliciesByAVSClientCode
Imports Diamond.Common.Services.Messages.VisualTreeService.GetVTreePoliciesByBillingAccount
Imports Diamond.Common.Services.Messages.VisualTreeService.GetVTreeClaimFeatures
Imports Diamond.Common.Services.Messages.VisualTreeService.GetVTreeClaims
Imports Diamond.Common.Services.Messages.VisualTreeService.GetPolicyProperties

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' A WCF service contract using the DataContractSerializer, built the same way as the vehicle
    ''' lookup contract. Each synchronous operation has a Begin method marked AsyncPattern and an
    ''' End method with no attribute, and all three share one wire operation, so their Request and
    ''' Response types must stay identical.
    ''' </summary>
    <System.ServiceModel.ServiceContract()>
    <System.ServiceModel.DataContractFormat()>
    Public Interface IVisualTreeService
        Inherits IServiceBaseWithIDisposable
        ''' *****************************************************************************
        ''' In this service, we are using Services to retrieve data for the Visual Tree
        ''' and Insured List.  we should use List Customization within the Tree. 
        ''' 1.	Client by ID Retrieval					(Get BusinessClient by id)
        ''' 2.	Client Record by Policy ID				(Get BusinessClient by policy id / TreeClient by policy id)
        ''' 3.	Client List by Client Code Retrieval	(Get collection of BusinessClient by client code)
        ''' 4.	Policy Retrieval for the Client			(Get list of clientpolicies for the BusinessClient) 
        ''' 
        ''' 5. Claims Retrieval                         (Get list of Claims for the Client)
        ''' *****************************************************************************
#Region "Get Client With Policy List by Client ID Methods"
        ''' <summary>
        ''' Retrieve a client based on its client id. Also retrieve the client policies for the client.
        ''' </summary>
        <OperationContract()>
        Function GetClientByID(request As GetClientByID.Request) As GetClientByID.Response

        ''' <summary>
        ''' Retrieve a client based on its client id.  Begin Aysync call
        ''' </summary>
        ''' <param name="request">Client ID</param>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientByID(request As GetClientByID.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
        ''' <summary>
        ''' End async call
        ''' </summary>
        ''' <returns>GetClientByID.Response Object</returns>
        Function EndGetClientByID(e As System.IAsyncResult) As GetClientByID.Response
#End Region

        ''' <summary>
        ''' Retrieve the policy id's from the clientpolicies table, and then call ListByID method to
        ''' retrieve the policy object based on the policy id. Return the client and the list of clientpolicies
        ''' </summary>
        <OperationContract()>
        Function GetClientPoliciesByID(request As GetClientPoliciesByID.Request) As GetClientPoliciesByID.Response
        ''' <summary>
        ''' Retrieve the policy id's from the clientpolicies table, and then call ListByID method to
        ''' retrieve the policy object based on the policy id. Return the client and the list of clientpolicies
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientPoliciesByID(request As GetClientPoliciesByID.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This End method is paired with BeginGetClientPoliciesByID by name alone. It takes no
        ''' OperationContract attribute and must receive the IAsyncResult returned by that Begin
        ''' call.
        ''' </summary>
        Function EndGetClientPoliciesByID(e As System.IAsyncResult) As GetClientPoliciesByID.Response

#Region "Get Next Client/Client Policy No Policy Records"
        ''' *****************************************************************************
        ''' In this method, we are taking in the record number and returning the specified
        ''' number of client records with their policy ids.
        ''' *****************************************************************************
        <OperationContract()>
        Function GetNextClientRecords(request As GetNextClientRecords.Request) As GetNextClientRecords.Response

        ''' <summary>
        ''' The [object] argument is caller state that comes back as AsyncState on the IAsyncResult.
        ''' The brackets only escape the Object keyword.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNextClientRecords(request As GetNextClientRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetNextClientRecords(e As System.IAsyncResult) As GetNextClientRecords.Response

        ''' <summary>
        ''' GetNextClientPolicyRecords has its own Request and Response types, separate from
        ''' GetNextClientRecords. A change to one message does not carry over to the other.
        ''' </summary>
        <OperationContract()>
        Function GetNextClientPolicyRecords(request As GetNextClientPolicyRecords.Request) As GetNextClientPolicyRecords.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNextClientPolicyRecords(request As GetNextClientPolicyRecords.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetNextClientPolicyRecords(e As System.IAsyncResult) As GetNextClientPolicyRecords.Response
#End Region

#Region "Get Client/Client Policy No Policy By Name Records"
        ''' *****************************************************************************
        ''' In this method, we are taking in the record number and returning the specified
        ''' number of client records with their policy ids by the first letter of their name.
        ''' *****************************************************************************
        <OperationContract()>
        Function GetNextClientRecordsByName(request As GetNextClientRecordsByName.Request) As GetNextClientRecordsByName.Response

        ''' <summary>
        ''' The by-name variant uses its own Request type, separate from GetNextClientRecords. Its
        ''' Begin and End forms have to move with it when that message changes.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNextClientRecordsByName(request As GetNextClientRecordsByName.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetNextClientRecordsByName(e As System.IAsyncResult) As GetNextClientRecordsByName.Response

#End Region

#Region "Get Previous Client No Policy Records"
        ''' *****************************************************************************
        ''' In this method, we are taking in the record number and returning the specified
        ''' number of client records with their policy ids.
        ''' *****************************************************************************
        <OperationContract()>
        Function GetPreviousClientRecords(request As GetPreviousClientRecords.Request) As GetPreviousClientRecords.Response

        ''' <summary>
        ''' GetPreviousClientRecords has its own Request and Response types, separate from
        ''' GetNextClientRecords. Changing either message leaves the other unchanged.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPreviousClientRecords(request As GetPreviousClientRecords.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetPreviousClientRecords(e As System.IAsyncResult) As GetPreviousClientRecords.Response
#End Region

#Region "****Client With Selected Policy Record by Policy ID Method****"

        <OperationContract()>
        Function GetPolicyTopLevel(request As GetPolicyTopLevel.Request) As GetPolicyTopLevel.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyTopLevel(request As GetPolicyTopLevel.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetPolicyTopLevel(e As System.IAsyncResult) As GetPolicyTopLevel.Response

        ''' <summary>
        ''' The archived quote variant has its own Request and Response types, separate from
        ''' GetPolicyTopLevel. Both are synchronous and asynchronous operations in their own right.
        ''' </summary>
        <OperationContract()>
        Function GetPolicyTopLevelArchivedQuote(request As GetPolicyTopLevelArchivedQuote.Request) As GetPolicyTopLevelArchivedQuote.Response


        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyTopLevelArchivedQuote(request As GetPolicyTopLevelArchivedQuote.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetPolicyTopLevelArchivedQuote(e As System.IAsyncResult) As GetPolicyTopLevelArchivedQuote.Response

        <OperationContract()>
        Function GetPolicyHistory(request As GetPolicyHistory.Request) As GetPolicyHistory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyHistory(request As GetPolicyHistory.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetPolicyHistory(e As System.IAsyncResult) As GetPolicyHistory.Response

        <OperationContract()>
        Function GetPolicyQuotes(request As GetPolicyQuotes.Request) As GetPolicyQuotes.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyQuotes(request As GetPolicyQuotes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetPolicyQuotes(e As System.IAsyncResult) As GetPolicyQuotes.Response

        <OperationContract()>
        Function GetPolicyArchivedQuotes(request As GetPolicyArchivedQuotes.Request) As GetPolicyArchivedQuotes.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyArchivedQuotes(request As GetPolicyArchivedQuotes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetPolicyArchivedQuotes(e As System.IAsyncResult) As GetPolicyArchivedQuotes.Response

        ''' <summary>
        ''' The synchronous form returns the same Response type as BeginGetClientByPolicyID and
        ''' EndGetClientByPolicyID. The note on the Begin method therefore describes what this call
        ''' returns as well.
        ''' </summary>
        <OperationContract()>
        Function GetClientByPolicyID(request As GetClientByPolicyID.Request) As GetClientByPolicyID.Response
        ''' <summary>
        ''' This will return a base client object. Properties from Clientcore, BusinessClient, and ClientAddress will be populated
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientByPolicyID(request As GetClientByPolicyID.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetClientByPolicyID(e As System.IAsyncResult) As GetClientByPolicyID.Response
        ''' <summary>
        ''' This will return a base clientpolicy object. Properties from Clientpolicy, ClientpolicyImportInstance, and Policy will be populated.
        ''' This object is for disk import and export purposes only, do not use this object for general purposes
        ''' </summary>
        <OperationContract()>
        Function GetClientPolicyByPolicyID(request As GetClientPolicyByPolicyID.Request) As GetClientPolicyByPolicyID.Response
        ''' <summary>
        ''' This will return a base clientpolicy object. Properties from Clientpolicy, ClientpolicyImportInstance, and Policy will be populated.
        ''' This object is for disk import and export purposes only, do not use this object for general purposes
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientPolicyByPolicyID(request As GetClientPolicyByPolicyID.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the same Response type as the synchronous GetClientPolicyByPolicyID. The
        ''' restriction to import and export use applies to the result of either form.
        ''' </summary>
        Function EndGetClientPolicyByPolicyID(e As System.IAsyncResult) As GetClientPolicyByPolicyID.Response

        ''' <summary>
        ''' The synchronous form returns the same Response type as BeginGetClientByPolicyNumber and
        ''' EndGetClientByPolicyNumber. The note on the Begin method therefore describes what this
        ''' call returns as well.
        ''' </summary>
        <OperationContract()>
        Function GetClientByPolicyNumber(request As GetClientByPolicyNumber.Request) As GetClientByPolicyNumber.Response
        ''' <summary>
        ''' This will return a base client object. Properties from Clientcore, BusinessClient, and ClientAddress will be populated
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientByPolicyNumber(request As GetClientByPolicyNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetClientByPolicyNumber(e As System.IAsyncResult) As GetClientByPolicyNumber.Response
        ''' <summary>
        ''' This will return a base clientpolicy object. Properties from Clientpolicy, ClientpolicyImportInstance, and Policy will be populated.
        ''' This object is for disk import and export purposes only, do not use this object for general purposes
        ''' </summary>
        <OperationContract()>
        Function GetClientPolicyByPolicyNumber(request As GetClientPolicyByPolicyNumber.Request) As GetClientPolicyByPolicyNumber.Response
        ''' <summary>
        ''' This will return a base clientpolicy object. Properties from Clientpolicy, ClientpolicyImportInstance, and Policy will be populated.
        ''' This object is for disk import and export purposes only, do not use this object for general purposes
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientPolicyByPolicyNumber(request As GetClientPolicyByPolicyNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Returns the same Response type as the synchronous GetClientPolicyByPolicyNumber. The
        ''' restriction to import and export use applies to the result of either form.
        ''' </summary>
        Function EndGetClientPolicyByPolicyNumber(e As System.IAsyncResult) As GetClientPolicyByPolicyNumber.Response

        ''' <summary>
        ''' Billing account lookups come as two operations with their own messages:
        ''' GetClientsByBillingAcctNumber and GetClientsPoliciesByBillingAcctNumber. A change to one
        ''' does not carry over to the other.
        ''' </summary>
        <OperationContract()>
        Function GetClientsByBillingAcctNumber(request As GetClientsByBillingAcctNumber.Request) As GetClientsByBillingAcctNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientsByBillingAcctNumber(request As GetClientsByBillingAcctNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetClientsByBillingAcctNumber(e As System.IAsyncResult) As GetClientsByBillingAcctNumber.Response

        <OperationContract()>
        Function GetClientsPoliciesByBillingAcctNumber(request As GetClientsPoliciesByBillingAcctNumber.Request) As GetClientsPoliciesByBillingAcctNumber.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientsPoliciesByBillingAcctNumber(request As GetClientsPoliciesByBillingAcctNumber.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetClientsPoliciesByBillingAcctNumber(e As System.IAsyncResult) As GetClientsPoliciesByBillingAcctNumber.Response

        ''' <summary>
        ''' The client code lookups mirror the billing account pair, as GetClientsByAVSClientCode
        ''' and GetClientsPoliciesByAVSClientCode, each with its own messages and its own Begin and
        ''' End forms.
        ''' </summary>
        <OperationContract()>
        Function GetClientsByAVSClientCode(request As GetClientsByAVSClientCode.Request) As GetClientsByAVSClientCode.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientsByAVSClientCode(request As GetClientsByAVSClientCode.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetClientsByAVSClientCode(e As System.IAsyncResult) As GetClientsByAVSClientCode.Response

        <OperationContract()>
        Function GetClientsPoliciesByAVSClientCode(request As GetClientsPoliciesByAVSClientCode.Request) As GetClientsPoliciesByAVSClientCode.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetClientsPoliciesByAVSClientCode(request As GetClientsPoliciesByAVSClientCode.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetClientsPoliciesByAVSClientCode(e As System.IAsyncResult) As GetClientsPoliciesByAVSClientCode.Response

#End Region

#Region "Get Policy By Policy Number List"

        <OperationContract()>
        Function GetVTreePoliciesByBillingAccount(request As GetVTreePoliciesByBillingAccount.Request) As GetVTreePoliciesByBillingAccount.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVTreePoliciesByBillingAccount(request As GetVTreePoliciesByBillingAccount.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetVTreePoliciesByBillingAccount(e As System.IAsyncResult) As GetVTreePoliciesByBillingAccount.Response

#End Region

#Region "Get Claim Features"

        <OperationContract()>
        Function GetVTreeClaimFeatures(request As GetVTreeClaimFeatures.Request) As GetVTreeClaimFeatures.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVTreeClaimFeatures(request As GetVTreeClaimFeatures.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetVTreeClaimFeatures(e As System.IAsyncResult) As GetVTreeClaimFeatures.Response

#End Region

        ''' <summary>
        ''' GetVTreeClaims and GetPolicyProperties sit outside any region but keep the same
        ''' three-method shape. Renaming the synchronous method means renaming its Begin and End
        ''' methods to match.
        ''' </summary>
        <OperationContract()>
        Function GetVTreeClaims(request As GetVTreeClaims.Request) As GetVTreeClaims.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetVTreeClaims(request As GetVTreeClaims.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetVTreeClaims(e As System.IAsyncResult) As GetVTreeClaims.Response

        <OperationContract()>
        Function GetPolicyProperties(request As GetPolicyProperties.Request) As GetPolicyProperties.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetPolicyProperties(request As GetPolicyProperties.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult

        Function EndGetPolicyProperties(e As System.IAsyncResult) As GetPolicyProperties.Response
    End Interface
End Namespace
