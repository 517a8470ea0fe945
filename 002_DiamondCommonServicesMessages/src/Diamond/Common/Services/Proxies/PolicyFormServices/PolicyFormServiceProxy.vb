' Exposes the IPolicyFormService operations as a client-side proxy whose typed methods do no work
' of their own. Each synchronous operation takes the caller's request and passes it to the
' inherited generic Execute, together with the method's own name read by reflection. It returns
' whatever Execute produces, typed as that operation's Response class. The GetBusinessObject
' override gives the base three fixed strings plus the method name it is asked about. The class
' declares no fields, so calls share no state inside it.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.ProxyBase
Imports Diamond.Common.Services.Messages.PolicyFormService

Namespace Global.Diamond.Common.Services.Proxies.PolicyFormServices
    ''' <summary>
    ''' Adding an operation means adding a method whose Implements clause names the interface member
    ''' and whose Execute call names that operation's Request and Response types. The method's own
    ''' name then becomes the operation name through reflection.
    ''' </summary>
    Public Class PolicyFormServiceProxy
        Inherits ProxyBase
        Implements IPolicyFormService

#Region "IPolicyFormService Members"
        ''' <summary>
        ''' Overrides the base hook by delegating to GetBusinessObjectInternal with
        ''' IPolicyFormService as the type argument. methodName is forwarded as given, so the three
        ''' literal strings are the only values this proxy chooses, and they are identical for every
        ''' method name.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            ' For example, a request for AddManualPolicyForm passes "PolicyFormService",
            ' "Diamond.Services", "Diamond.Services.PolicyFormService" and "AddManualPolicyForm",
            ' in that order. Editing any literal changes the lookup for every operation of this
            ' proxy at once.
            Return GetBusinessObjectInternal(Of IPolicyFormService)("PolicyFormService", "Diamond.Services", "Diamond.Services.PolicyFormService", methodName)
        End Function

        ''' <summary>
        ''' Forwards the request unchanged and returns Execute's result as an
        ''' AddManualPolicyForm.Response. Nothing here catches exceptions, so any failure raised by
        ''' Execute reaches the caller directly.
        ''' </summary>
        Public Function AddManualPolicyForm(ByVal request As Messages.PolicyFormService.AddManualPolicyForm.Request) As Messages.PolicyFormService.AddManualPolicyForm.Response Implements Interfaces.IPolicyFormService.AddManualPolicyForm
            ' GetCurrentMethod().Name evaluates to "AddManualPolicyForm" here, the declared name
            ' of this method. The operation name therefore travels with the method, and renaming
            ' the method changes the value Execute receives.
            Return Execute(Of Messages.PolicyFormService.AddManualPolicyForm.Request, Messages.PolicyFormService.AddManualPolicyForm.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginAddManualPolicyForm(ByVal request As Messages.PolicyFormService.AddManualPolicyForm.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginAddManualPolicyForm
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndAddManualPolicyForm(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.AddManualPolicyForm.Response Implements Interfaces.IPolicyFormService.EndAddManualPolicyForm
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Passes the GetFormVersionData request through without checking it, so a Nothing request
        ''' reaches Execute as Nothing and its handling is left to the base.
        ''' </summary>
        Public Function GetFormVersionData(ByVal request As Messages.PolicyFormService.GetFormVersionData.Request) As Messages.PolicyFormService.GetFormVersionData.Response Implements Interfaces.IPolicyFormService.GetFormVersionData
            ' The operation name sent is "GetFormVersionData". It is taken from reflection on each
            ' call rather than from a literal, so it cannot drift from the method name.
            Return Execute(Of Messages.PolicyFormService.GetFormVersionData.Request, Messages.PolicyFormService.GetFormVersionData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetFormVersionData(ByVal request As Messages.PolicyFormService.GetFormVersionData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginGetFormVersionData
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetFormVersionData(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.GetFormVersionData.Response Implements Interfaces.IPolicyFormService.EndGetFormVersionData
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Same forwarding pattern for LoadRisks: one request in, one typed response out, and no
        ''' state kept between calls.
        ''' </summary>
        Public Function LoadRisks(ByVal request As Messages.PolicyFormService.LoadRisks.Request) As Messages.PolicyFormService.LoadRisks.Response Implements Interfaces.IPolicyFormService.LoadRisks
            ' Both generic arguments name the LoadRisks message classes. Pairing the Request of
            ' one operation with the Response of another would hand Execute a mismatched pair
            ' while still sending "LoadRisks" as the name.
            Return Execute(Of Messages.PolicyFormService.LoadRisks.Request, Messages.PolicyFormService.LoadRisks.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadRisks(ByVal request As Messages.PolicyFormService.LoadRisks.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginLoadRisks
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadRisks(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.LoadRisks.Response Implements Interfaces.IPolicyFormService.EndLoadRisks
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards a LoadForView request and returns Execute's result typed as
        ''' LoadForView.Response.
        ''' </summary>
        Public Function LoadForView(ByVal request As Messages.PolicyFormService.LoadForView.Request) As Messages.PolicyFormService.LoadForView.Response Implements Interfaces.IPolicyFormService.LoadForView
            ' Here reflection yields "LoadForView", matching both this method and the interface
            ' member named in its Implements clause.
            Return Execute(Of Messages.PolicyFormService.LoadForView.Request, Messages.PolicyFormService.LoadForView.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadForView(ByVal request As Messages.PolicyFormService.LoadForView.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginLoadForView
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadForView(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.LoadForView.Response Implements Interfaces.IPolicyFormService.EndLoadForView
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' DeleteManualPolicyForm passes through exactly like the add operation. This proxy neither
        ''' repeats nor guards the call, so calling it twice sends two separate requests to Execute.
        ''' </summary>
        Public Function DeleteManualPolicyForm(ByVal request As Messages.PolicyFormService.DeleteManualPolicyForm.Request) As Messages.PolicyFormService.DeleteManualPolicyForm.Response Implements Interfaces.IPolicyFormService.DeleteManualPolicyForm
            ' The name sent is "DeleteManualPolicyForm", read from this method, not from the
            ' interface member linked by Implements. Renaming the class method while keeping the
            ' Implements target would therefore change only the sent name.
            Return Execute(Of Messages.PolicyFormService.DeleteManualPolicyForm.Request, Messages.PolicyFormService.DeleteManualPolicyForm.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteManualPolicyForm(ByVal request As Messages.PolicyFormService.DeleteManualPolicyForm.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginDeleteManualPolicyForm
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteManualPolicyForm(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.DeleteManualPolicyForm.Response Implements Interfaces.IPolicyFormService.EndDeleteManualPolicyForm
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards the TestConfigurableFormsBook request unchanged and adds nothing to the
        ''' response Execute returns.
        ''' </summary>
        Public Function TestConfigurableFormsBook(ByVal request As Messages.PolicyFormService.TestConfigurableFormsBook.Request) As Messages.PolicyFormService.TestConfigurableFormsBook.Response Implements Interfaces.IPolicyFormService.TestConfigurableFormsBook
            ' Sends "TestConfigurableFormsBook" as the operation name. The blank line after the
            ' call has no effect.
            Return Execute(Of Messages.PolicyFormService.TestConfigurableFormsBook.Request, Messages.PolicyFormService.TestConfigurableFormsBook.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginTestConfigurableFormsBook(ByVal request As Messages.PolicyFormService.TestConfigurableFormsBook.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginTestConfigurableFormsBook
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndTestConfigurableFormsBook(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.TestConfigurableFormsBook.Response Implements Interfaces.IPolicyFormService.EndTestConfigurableFormsBook
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' LoadAdditionalinfo keeps the lower-case "info" in its declared name. That casing is the
        ''' casing reflection reports.
        ''' </summary>
        Public Function LoadAdditionalinfo(ByVal request As Messages.PolicyFormService.LoadAdditionalinfo.Request) As Messages.PolicyFormService.LoadAdditionalinfo.Response Implements Interfaces.IPolicyFormService.LoadAdditionalinfo
            ' Reflection returns "LoadAdditionalinfo" exactly as declared, so a receiver comparing
            ' names case-sensitively sees the lower-case "i".
            Return Execute(Of Messages.PolicyFormService.LoadAdditionalinfo.Request, Messages.PolicyFormService.LoadAdditionalinfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAdditionalinfo(ByVal request As Messages.PolicyFormService.LoadAdditionalinfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginLoadAdditionalinfo
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAdditionalinfo(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.LoadAdditionalinfo.Response Implements Interfaces.IPolicyFormService.EndLoadAdditionalinfo
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The message namespace is spelled SaveAdditionalInfo while this method and its interface
        ''' member are SaveAdditionalinfo. Visual Basic resolves names case-insensitively, so both
        ''' spellings compile.
        ''' </summary>
        Public Function SaveAdditionalinfo(ByVal request As Messages.PolicyFormService.SaveAdditionalInfo.Request) As Messages.PolicyFormService.SaveAdditionalInfo.Response Implements Interfaces.IPolicyFormService.SaveAdditionalinfo
            ' Worked example of the casing difference: the type arguments use SaveAdditionalInfo,
            ' but GetCurrentMethod().Name yields "SaveAdditionalinfo". The string Execute receives
            ' follows the method, not the message namespace.
            Return Execute(Of Messages.PolicyFormService.SaveAdditionalInfo.Request, Messages.PolicyFormService.SaveAdditionalInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveAdditionalinfo(ByVal request As Messages.PolicyFormService.SaveAdditionalInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginSaveAdditionalinfo
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveAdditionalinfo(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.SaveAdditionalInfo.Response Implements Interfaces.IPolicyFormService.EndSaveAdditionalinfo
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards an AddFormsAndPrintByFormVersion request. Any combining of steps the name
        ''' suggests happens beyond this proxy, since this method makes a single Execute call.
        ''' </summary>
        Public Function AddFormsAndPrintByFormVersion(ByVal request As Messages.PolicyFormService.AddFormsAndPrintByFormVersion.Request) As Messages.PolicyFormService.AddFormsAndPrintByFormVersion.Response Implements Interfaces.IPolicyFormService.AddFormsAndPrintByFormVersion
            ' Sends "AddFormsAndPrintByFormVersion", with plural "Forms", which keeps it distinct
            ' from the category operation below.
            Return Execute(Of Messages.PolicyFormService.AddFormsAndPrintByFormVersion.Request, Messages.PolicyFormService.AddFormsAndPrintByFormVersion.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginAddFormsAndPrintByFormVersion(ByVal request As Messages.PolicyFormService.AddFormsAndPrintByFormVersion.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginAddFormsAndPrintByFormVersion
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndAddFormsAndPrintByFormVersion(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.AddFormsAndPrintByFormVersion.Response Implements Interfaces.IPolicyFormService.EndAddFormsAndPrintByFormVersion
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Forwards an AddFormAndPrintByCategory request and returns its typed response, with no
        ''' transformation in either direction.
        ''' </summary>
        Public Function AddFormAndPrintByCategory(ByVal request As Messages.PolicyFormService.AddFormAndPrintByCategory.Request) As Messages.PolicyFormService.AddFormAndPrintByCategory.Response Implements Interfaces.IPolicyFormService.AddFormAndPrintByCategory
            ' Sends "AddFormAndPrintByCategory", with singular "Form". Names differing by one
            ' letter are kept apart only by the declared method names.
            Return Execute(Of Messages.PolicyFormService.AddFormAndPrintByCategory.Request, Messages.PolicyFormService.AddFormAndPrintByCategory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginAddFormAndPrintByCategory(ByVal request As Messages.PolicyFormService.AddFormAndPrintByCategory.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IPolicyFormService.BeginAddFormAndPrintByCategory
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndAddFormAndPrintByCategory(ByVal e As System.IAsyncResult) As Messages.PolicyFormService.AddFormAndPrintByCategory.Response Implements Interfaces.IPolicyFormService.EndAddFormAndPrintByCategory
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' CompleteExistingManualForm follows the same synchronous forwarding pattern as the other
        ''' operations.
        ''' </summary>
        Public Function CompleteExistingManualForm(ByVal request As Messages.PolicyFormService.CompleteExistingManualForm.Request) As Messages.PolicyFormService.CompleteExistingManualForm.Response Implements Interfaces.IPolicyFormService.CompleteExistingManualForm
            ' Sends "CompleteExistingManualForm" along with the request, and returns Execute's
            ' result typed as CompleteExistingManualForm.Response.
            Return Execute(Of Messages.PolicyFormService.CompleteExistingManualForm.Request, Messages.PolicyFormService.CompleteExistingManualForm.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
#End Region

    End Class
End Namespace
