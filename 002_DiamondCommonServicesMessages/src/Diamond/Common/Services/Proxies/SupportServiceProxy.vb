' Routes support operations from callers of ISupportService into the generic request/response
' pipeline inherited from ProxyBase. Each synchronous method passes its typed Request and an
' operation name to Execute and returns the typed Response that Execute produces.
' GetBusinessObject overrides a ProxyBase member and resolves by method name, so the names handed
' to Execute and the names this lookup receives come from the same set of operation names. The
' Begin/End members implement the interface's asynchronous signatures but do not call Execute. The
' class declares no fields, so any per-call state lives in the base class.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.SupportService

Namespace Global.Diamond.Common.Services.Proxies
''' <summary>
''' Declares no fields or constructors, so construction and any shared configuration come entirely
''' from ProxyBase.
''' </summary>
Public Class SupportServiceProxy
    Inherits ProxyBase
    Implements ISupportService

#Region " Reply or Response Method "

    ''' <summary>
    ''' Answers with the result of GetBusinessObjectInternal typed to ISupportService. The three
    ''' strings and the empty Type array are the same on every call, so methodName is the only input
    ''' that varies the lookup.
    ''' </summary>
    Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
        Return Me.GetBusinessObjectInternal(Of ISupportService)("SupportService", "Diamond.Services", "Diamond.Services.SupportService", methodName, New Type() {})
    End Function

#End Region

    Public Function ResetPrint(request As ResetPrint.Request) As ResetPrint.Response Implements ISupportService.ResetPrint
        ' MethodBase.GetCurrentMethod().Name evaluates to "ResetPrint" here, so the operation name
        ' follows the method name; renaming this method changes the string Execute receives.
        Return Me.Execute(Of ResetPrint.Request, ResetPrint.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' EditorBrowsableState.Never hides this member from IntelliSense in consuming projects, though
    ''' it stays callable through ISupportService.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Function BeginResetPrint(request As ResetPrint.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginResetPrint
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Function EndResetPrint(e As IAsyncResult) As ResetPrint.Response Implements ISupportService.EndResetPrint
        Throw New NotImplementedException()
    End Function


    Public Function AutoTrans(request As AutoTrans.Request) As AutoTrans.Response Implements ISupportService.AutoTrans
        ' Same reflection-derived naming as ResetPrint; the name sent to Execute is "AutoTrans".
        Return Me.Execute(Of AutoTrans.Request, AutoTrans.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Function BeginAutoTrans(request As AutoTrans.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginAutoTrans
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Function EndAutoTrans(e As IAsyncResult) As AutoTrans.Response Implements ISupportService.EndAutoTrans
        Throw New NotImplementedException()
    End Function

    Public Function AttachForm(request As AttachForm.Request) As AttachForm.Response Implements ISupportService.AttachForm
        ' The operation name resolves to "AttachForm" through reflection, matching the method's
        ' own name.
        Return Me.Execute(Of AttachForm.Request, AttachForm.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Function BeginAttachForm(request As AttachForm.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginAttachForm
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Function EndAttachForm(e As IAsyncResult) As AttachForm.Response Implements ISupportService.EndAttachForm
        Throw New NotImplementedException()
    End Function

    Public Function AddMiscCharge(request As AddMiscCharge.Request) As AddMiscCharge.Response Implements ISupportService.AddMiscCharge
        ' Resolves the operation name "AddMiscCharge" through reflection, like the methods above.
        Return Me.Execute(Of AddMiscCharge.Request, AddMiscCharge.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' This Begin/End pair carries no EditorBrowsable attribute, so unlike the other pairs it is
    ''' listed in IntelliSense.
    ''' </summary>
    Public Function BeginAddMiscCharge(request As AddMiscCharge.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginAddMiscCharge
        Throw New NotImplementedException()
    End Function

    Public Function EndAddMiscCharge(e As IAsyncResult) As AddMiscCharge.Response Implements ISupportService.EndAddMiscCharge
        Throw New NotImplementedException()
    End Function

    Public Function CheckStatusReset(request As CheckStatusReset.Request) As CheckStatusReset.Response Implements ISupportService.CheckStatusReset
        ' Reflection yields "CheckStatusReset" as the operation name passed to Execute.
        Return Me.Execute(Of CheckStatusReset.Request, CheckStatusReset.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginCheckStatusReset(request As CheckStatusReset.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginCheckStatusReset
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndCheckStatusReset(e As IAsyncResult) As CheckStatusReset.Response Implements ISupportService.EndCheckStatusReset
        Throw New NotImplementedException()
    End Function

    Public Function PolicyPurgeByDate(request As PolicyPurgeByDate.Request) As PolicyPurgeByDate.Response Implements ISupportService.PolicyPurgeByDate
        ' Passes a literal name instead of reflecting, so renaming this method leaves the string
        ' unchanged; the literal must be edited by hand to stay in step. MyBase.Execute reaches
        ' the same member as Me.Execute because this class does not override Execute.
        Return MyBase.Execute(Of PolicyPurgeByDate.Request, PolicyPurgeByDate.Response)(request, "PolicyPurgeByDate")
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginPolicyPurgeByDate(request As PolicyPurgeByDate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginPolicyPurgeByDate
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndPolicyPurgeByDate(e As IAsyncResult) As PolicyPurgeByDate.Response Implements ISupportService.EndPolicyPurgeByDate
        Throw New NotImplementedException()
    End Function

    Public Function PolicyPurgeByPercent(request As PolicyPurgeByPercent.Request) As PolicyPurgeByPercent.Response Implements ISupportService.PolicyPurgeByPercent
        ' Literal operation name "PolicyPurgeByPercent"; it does not follow a rename of the
        ' method.
        Return MyBase.Execute(Of PolicyPurgeByPercent.Request, PolicyPurgeByPercent.Response)(request, "PolicyPurgeByPercent")
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginPolicyPurgeByPercent(request As PolicyPurgeByPercent.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginPolicyPurgeByPercent
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndPolicyPurgeByPercent(e As IAsyncResult) As PolicyPurgeByPercent.Response Implements ISupportService.EndPolicyPurgeByPercent
        Throw New NotImplementedException()
    End Function

    Public Function PolicyPurgeWithExemption(request As PolicyPurgeWithExemption.Request) As PolicyPurgeWithExemption.Response Implements ISupportService.PolicyPurgeWithExemption
        ' Literal operation name "PolicyPurgeWithExemption", called through MyBase like the other
        ' purge operations.
        Return MyBase.Execute(Of PolicyPurgeWithExemption.Request, PolicyPurgeWithExemption.Response)(request, "PolicyPurgeWithExemption")
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginPolicyPurgeWithExemption(request As PolicyPurgeWithExemption.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements ISupportService.BeginPolicyPurgeWithExemption
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndPolicyPurgeWithExemption(e As IAsyncResult) As PolicyPurgeWithExemption.Response Implements ISupportService.EndPolicyPurgeWithExemption
        Throw New NotImplementedException()
    End Function

    Public Function BulkApplyCash(request As BulkApplyCash.Request) As BulkApplyCash.Response Implements ISupportService.BulkApplyCash
        ' Only operation in this class with no Begin/End pair declared beside it; it uses the
        ' literal name "BulkApplyCash".
        Return MyBase.Execute(Of BulkApplyCash.Request, BulkApplyCash.Response)(request, "BulkApplyCash")
    End Function

End Class
End Namespace
