' Declares the WCF contract for contacts: importing, loading, saving, searching three ways, and
' purging. Every operation comes in two forms, a blocking call and an AsyncPattern Begin/End pair.
' Both forms share one Request and Response class from the ContactManagementService message
' namespace, serialized by the data contract serializer because of DataContractFormat.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ContactManagementService.Save
Imports Diamond.Common.Services.Messages.ContactManagementService.Load
Imports Diamond.Common.Services.Messages.ContactManagementService.PurgeContacts
Imports Diamond.Common.Services.Messages.ContactManagementService


Namespace Global.Diamond.Common.Services.Interfaces


    ''' <summary>
    ''' The main contact management service interface
    ''' </summary>
    ''' <remarks>This is the interface implemented by the Contact Management Service.</remarks>
    <ServiceContract(), System.ServiceModel.DataContractFormat()> _
    Public Interface IContactManagementService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' Each operation's messages sit in a namespace named after it, so Import.Request and
        ''' Load.Request are distinct types even though both are called Request.
        ''' </summary>
        <OperationContract()> _
        Function Import(ByVal request As Import.Request) As Import.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginImport(ByVal request As Import.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        ''' <summary>
        ''' As with every End method here, WCF matches it to BeginImport by name, so the two must be
        ''' renamed together.
        ''' </summary>
        Function EndImport(ByVal e As IAsyncResult) As Import.Response

        <OperationContract()> _
        Function Load(ByVal request As Load.Request) As Load.Response
        ''' <summary>
        ''' An asynchronous caller passes the IAsyncResult from BeginLoad to EndLoad to get the
        ''' Load.Response. The last argument is caller state for the asynchronous pattern and is not
        ''' part of the message.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoad(ByVal request As Load.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoad(ByVal e As IAsyncResult) As Load.Response

        <OperationContract()> _
        Function Save(ByVal request As Save.Request) As Save.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSave(ByVal request As Save.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSave(ByVal e As IAsyncResult) As Save.Response

        ''' <summary>
        ''' Searches are split by key into address, name and preferred customer number, each with
        ''' its own Request type rather than one search with a mode flag.
        ''' </summary>
        <OperationContract()> _
        Function SearchByAddress(ByVal request As SearchByAddress.Request) As SearchByAddress.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSearchByAddress(ByVal request As SearchByAddress.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSearchByAddress(ByVal e As IAsyncResult) As SearchByAddress.Response


        <OperationContract()> _
        Function SearchByName(ByVal request As SearchByName.Request) As SearchByName.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSearchByName(ByVal request As SearchByName.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSearchByName(ByVal e As IAsyncResult) As SearchByName.Response

        <OperationContract()> _
        Function SearchByPreferredCustomerNumber(ByVal request As SearchByPreferredCustomerNumber.Request) As SearchByPreferredCustomerNumber.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginSearchByPreferredCustomerNumber(ByVal request As SearchByPreferredCustomerNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndSearchByPreferredCustomerNumber(ByVal e As IAsyncResult) As SearchByPreferredCustomerNumber.Response

        ''' <summary>
        ''' Follows the same blocking plus Begin/End shape, and its message types come from the
        ''' PurgeContacts namespace imported above.
        ''' </summary>
        <OperationContract()> _
        Function PurgeContacts(ByVal request As PurgeContacts.Request) As PurgeContacts.Response
        <OperationContract(AsyncPattern:=True)> _
        Function BeginPurgeContacts(ByVal request As PurgeContacts.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndPurgeContacts(ByVal e As IAsyncResult) As PurgeContacts.Response

    End Interface
End Namespace
