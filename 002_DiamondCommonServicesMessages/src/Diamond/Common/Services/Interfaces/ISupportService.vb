' Declares a WCF service contract for support tasks: print reset, automatic transactions, form
' attachment, adding a miscellaneous charge, status reset, three policy purge variants and bulk
' cash application. Every operation except BulkApplyCash appears twice: as a synchronous method
' and as a Begin/End pair in the asynchronous programming model, which WCF maps to the same
' operation. Each method exchanges one Request and one Response type belonging to that operation
' under Messages.SupportService, so callers build the request, invoke either form and read the
' result from the response.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.SupportService

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' DataContractFormat makes WCF serialize the Request and Response messages with the
    ''' DataContractSerializer instead of the XmlSerializer, so those types must be data-contract
    ''' serializable. Inheriting IServiceBaseWithIDisposable means implementations and clients of
    ''' this contract also carry that interface's members.
    ''' </summary>
    <System.ServiceModel.ServiceContract(), System.ServiceModel.DataContractFormat()> _
    Public Interface ISupportService
        Inherits Diamond.Common.Services.Interfaces.IServiceBaseWithIDisposable


#Region "ResetPrint"
        <System.ServiceModel.OperationContract()> _
        Function ResetPrint(ByVal request As ResetPrint.Request) As ResetPrint.Response
        ''' <summary>
        ''' AsyncPattern:=True makes this Begin method and the End method below the asynchronous
        ''' form of ResetPrint. The End method must keep the matching name, take the IAsyncResult
        ''' and carry no OperationContract attribute, or WCF rejects the contract. The [object]
        ''' argument is caller state, handed back through IAsyncResult.AsyncState.
        ''' </summary>
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginResetPrint(ByVal request As ResetPrint.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        ''' <summary>
        ''' Pass the IAsyncResult returned by BeginResetPrint, usually from inside the callback, to
        ''' receive the Response. Errors from the call are raised here rather than at Begin.
        ''' </summary>
        Function EndResetPrint(ByVal e As IAsyncResult) As ResetPrint.Response
#End Region

#Region "AutoTrans"
        <System.ServiceModel.OperationContract()> _
        Function AutoTrans(ByVal request As AutoTrans.Request) As AutoTrans.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginAutoTrans(ByVal request As AutoTrans.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndAutoTrans(ByVal e As IAsyncResult) As AutoTrans.Response
#End Region

#Region "AttachForm"
        <System.ServiceModel.OperationContract()> _
        Function AttachForm(ByVal request As AttachForm.Request) As AttachForm.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginAttachForm(ByVal request As AttachForm.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndAttachForm(ByVal e As IAsyncResult) As AttachForm.Response
#End Region

#Region "Misc Charge Toolkit Case 32236"

#Region "AddMiscCharge"

        ''' <summary>
        ''' The same sync and Begin/End shape as the other operations. Renaming AddMiscCharge means
        ''' renaming both the Begin and End forms so that WCF still pairs them.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
        Function AddMiscCharge(ByVal request As AddMiscCharge.Request) As AddMiscCharge.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginAddMiscCharge(ByVal request As AddMiscCharge.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndAddMiscCharge(ByVal e As IAsyncResult) As AddMiscCharge.Response
#End Region

#End Region

#Region "CheckStatusReset"
        <System.ServiceModel.OperationContract()> _
       Function CheckStatusReset(ByVal request As CheckStatusReset.Request) As CheckStatusReset.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginCheckStatusReset(ByVal request As CheckStatusReset.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndCheckStatusReset(ByVal e As IAsyncResult) As CheckStatusReset.Response
#End Region

#Region "PolicyPurgeByDate"
        ''' <summary>
        ''' PolicyPurgeByDate, PolicyPurgeByPercent and PolicyPurgeWithExemption are separate
        ''' operations with separate message types, so each request can change its fields without
        ''' affecting the others.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
        Function PolicyPurgeByDate(ByVal request As PolicyPurgeByDate.Request) As PolicyPurgeByDate.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginPolicyPurgeByDate(ByVal request As PolicyPurgeByDate.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndPolicyPurgeByDate(ByVal e As IAsyncResult) As PolicyPurgeByDate.Response
#End Region

#Region "PolicyPurgeByPercent"
        <System.ServiceModel.OperationContract()> _
        Function PolicyPurgeByPercent(ByVal request As PolicyPurgeByPercent.Request) As PolicyPurgeByPercent.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginPolicyPurgeByPercent(ByVal request As PolicyPurgeByPercent.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndPolicyPurgeByPercent(ByVal e As IAsyncResult) As PolicyPurgeByPercent.Response
#End Region

#Region "PolicyPurgeWithExemption"
        <System.ServiceModel.OperationContract()> _
        Function PolicyPurgeWithExemption(ByVal request As PolicyPurgeWithExemption.Request) As PolicyPurgeWithExemption.Response
        <System.ServiceModel.OperationContract(AsyncPattern:=True)> _
        Function BeginPolicyPurgeWithExemption(ByVal request As PolicyPurgeWithExemption.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As System.IAsyncResult
        Function EndPolicyPurgeWithExemption(ByVal e As IAsyncResult) As PolicyPurgeWithExemption.Response
#End Region

#Region "BulkApplyCash"
        ''' <summary>
        ''' Only the synchronous form is declared, so clients can't call BulkApplyCash through a
        ''' Begin/End pair on this contract.
        ''' </summary>
        <System.ServiceModel.OperationContract()> _
    Function BulkApplyCash(ByVal request As BulkApplyCash.Request) As BulkApplyCash.Response
#End Region


    End Interface

End Namespace
