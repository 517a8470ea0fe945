Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports System.ServiceModel
Imports System.ComponentModel
Imports Diamond.Common.Services.Messages.ConfigurableBookService
Imports Diamond.Common.Services.Proxies

Namespace Global.Diamond.Common.Services.Proxies.ConfigurableBookService
    ''' <summary>
    ''' Client proxy for the configurable book service. Each synchronous operation passes its
    ''' request to Execute together with an operation name. The Begin/End pairs exist only because
    ''' IConfigurableBookService declares them; the asynchronous pattern is not supported here.
    ''' </summary>
    Public Class ConfigurableBookServiceProxy
        Inherits ProxyBase
        Implements IConfigurableBookService

#Region "Overrides"
        ''' <summary>
        ''' The three fixed strings are the same for every operation of this proxy, so changing one
        ''' affects all of them. Only methodName varies between calls.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(methodName As String) As Object
            ' The generic argument ties the returned object to IConfigurableBookService, the same
            ' contract this proxy implements.
            Return MyBase.GetBusinessObjectInternal(Of IConfigurableBookService)("ConfigurableBookService", "Diamond.Services", "Diamond.Services.ConfigurableBookService", methodName)
        End Function
#End Region


#Region "Public Functions"
        ''' <summary>
        ''' All synchronous operations in this class follow this shape. The request goes through
        ''' unchanged, and the response type comes from the same message namespace as the request.
        ''' </summary>
        Public Function CreateNewVersion(request As CreateNewVersion.Request) As CreateNewVersion.Response Implements IConfigurableBookService.CreateNewVersion
            ' GetCurrentMethod.Name evaluates to "CreateNewVersion" here. Renaming this method
            ' changes the string that Execute receives, even though no literal appears in the
            ' code.
            Return Execute(Of CreateNewVersion.Request, CreateNewVersion.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense but still public, because the interface requires it. It always
        ''' throws, so callers must use CreateNewVersion instead.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginCreateNewVersion(request As CreateNewVersion.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginCreateNewVersion
            ' The exception is raised on the calling thread as soon as this method is entered.
            ' Neither the callback nor the state passed in [object] is stored or invoked, so a
            ' caller wired for the asynchronous pattern gets the failure at once rather than
            ' through its callback.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Always throws. No IAsyncResult is ever produced by the matching Begin method, so there
        ''' is nothing to end.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndCreateNewVersion(e As IAsyncResult) As CreateNewVersion.Response Implements IConfigurableBookService.EndCreateNewVersion
            ' The IAsyncResult argument is never read, so Nothing and a result object from any
            ' other operation end in the same NotImplementedException.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends the request under the operation name "Load". LoadAvailableVersions and
        ''' LoadAnalysis start with the same word but pass their own full method names, so neither
        ''' of them reaches this operation.
        ''' </summary>
        Public Function Load(request As Load.Request) As Load.Response Implements IConfigurableBookService.Load
            ' GetCurrentMethod runs inside Load itself, so it yields "Load". Moving this call into
            ' a shared helper would make the helper's name the operation name for every caller
            ' that used it.
            Return Execute(Of Load.Request, Load.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' EditorBrowsableState.Never only hides the member from editor completion lists. Code that
        ''' calls it through IConfigurableBookService, or by name, still compiles and then reaches
        ''' the throw below.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginLoad(request As Load.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginLoad
            ' This throws the same way as BeginCreateNewVersion, so loading has to go through the
            ' synchronous Load above.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' No Begin method here ever returns a result object, so there is never a valid argument to
        ''' hand to this End method.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndLoad(e As IAsyncResult) As Load.Response Implements IConfigurableBookService.EndLoad
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "Save". SaveNew and SaveAnalysis are separate operations with their own request
        ''' types, so a request built for one of them cannot be passed here.
        ''' </summary>
        Public Function Save(request As Save.Request) As Save.Response Implements IConfigurableBookService.Save
            Return Execute(Of Save.Request, Save.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The request is never examined before the throw, so even a fully built Save request fails
        ''' here.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginSave(request As Save.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginSave
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndSave(e As IAsyncResult) As Save.Response Implements IConfigurableBookService.EndSave
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Worked example: inside this method GetCurrentMethod.Name is "SaveNew", not "Save". One
        ''' name is a prefix of the other, but Execute still receives two distinct operation names.
        ''' </summary>
        Public Function SaveNew(request As SaveNew.Request) As SaveNew.Response Implements IConfigurableBookService.SaveNew
            Return Execute(Of SaveNew.Request, SaveNew.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Nothing in the arguments is checked first, so a Nothing request throws the same
        ''' NotImplementedException as a valid one.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginSaveNew(request As SaveNew.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginSaveNew
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndSaveNew(e As IAsyncResult) As SaveNew.Response Implements IConfigurableBookService.EndSaveNew
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' This operation takes the same path as the others: its request goes unchanged to Execute,
        ''' under the name "PerformanceTestStub", with no extra handling in this proxy.
        ''' </summary>
        Public Function PerformanceTestStub(request As PerformanceTestStub.Request) As PerformanceTestStub.Response Implements IConfigurableBookService.PerformanceTestStub
            Return Execute(Of PerformanceTestStub.Request, PerformanceTestStub.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The asynchronous form is not offered for this operation either, and it throws before any
        ''' work starts.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginPerformanceTestStub(request As PerformanceTestStub.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginPerformanceTestStub
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndPerformanceTestStub(e As IAsyncResult) As PerformanceTestStub.Response Implements IConfigurableBookService.EndPerformanceTestStub
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The operation name is the full "LoadAvailableVersions", which keeps it apart from
        ''' "Load". Its request and response types are its own and are not interchangeable with
        ''' Load's.
        ''' </summary>
        Public Function LoadAvailableVersions(request As LoadAvailableVersions.Request) As LoadAvailableVersions.Response Implements IConfigurableBookService.LoadAvailableVersions
            Return Execute(Of LoadAvailableVersions.Request, LoadAvailableVersions.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Any code that tries the Begin/End pattern for version listing fails here, so callers
        ''' must use LoadAvailableVersions directly.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginLoadAvailableVersions(request As LoadAvailableVersions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginLoadAvailableVersions
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndLoadAvailableVersions(e As IAsyncResult) As LoadAvailableVersions.Response Implements IConfigurableBookService.EndLoadAvailableVersions
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Alias for ValidateBook. Calls made through Validate reach Execute under the name
        ''' "ValidateBook", never "Validate".
        ''' </summary>
        Public Function Validate(request As ValidateBook.Request) As ValidateBook.Response
            ' The call stays synchronous, and both interface members share one request and
            ' response type.
            Return ValidateBook(request)
        End Function

        ''' <summary>
        ''' Forwards to BeginValidateBook, which always throws, so this member throws as well.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginValidate(request As ValidateBook.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
            ' The NotImplementedException is thrown inside BeginValidateBook, one call deeper. A
            ' stack trace seen by a BeginValidate caller therefore has BeginValidateBook at its
            ' top.
            Return BeginValidateBook(request, callback, [object])
        End Function

        ''' <summary>
        ''' Forwards to EndValidateBook, which always throws. The forwarding only keeps the Validate
        ''' and ValidateBook pairs in step.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndValidate(e As IAsyncResult) As ValidateBook.Response
            ' Validate, BeginValidate and EndValidate carry no Implements clause, so they are
            ' reachable only through a ConfigurableBookServiceProxy reference, never through
            ' IConfigurableBookService. Here the result object is handed on untouched, and
            ' EndValidateBook throws before using it.
            Return EndValidateBook(e)
        End Function

        ''' <summary>
        ''' This is the single path for book validation, used by both Validate and ValidateBook.
        ''' </summary>
        Public Function ValidateBook(request As ValidateBook.Request) As ValidateBook.Response Implements IConfigurableBookService.ValidateBook
            ' The operation name is a literal rather than GetCurrentMethod.Name. Both spellings
            ' give "ValidateBook" today, but the literal keeps that name even if this method is
            ' renamed.
            Return Execute(Of ValidateBook.Request, ValidateBook.Response)(request, "ValidateBook")
        End Function

        ''' <summary>
        ''' This is reached both directly through the interface and through BeginValidate, so
        ''' changing its body changes both entry points at once.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginValidateBook(request As ValidateBook.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginValidateBook
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' This is also the target of EndValidate, so both End members end in this same throw.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndValidateBook(e As IAsyncResult) As ValidateBook.Response Implements IConfigurableBookService.EndValidateBook
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The operation name is taken from the method name, as in CreateNewVersion.
        ''' </summary>
        Public Function TestBook(request As TestBook.Request) As TestBook.Response Implements IConfigurableBookService.TestBook
            ' Sends "TestBook". It takes TestBook message types rather than ValidateBook ones, so
            ' a validation request cannot be routed here without building a new request.
            Return Execute(Of TestBook.Request, TestBook.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginTestBook(request As TestBook.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginTestBook
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' As with the other End members, the argument is ignored and the call throws.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndTestBook(e As IAsyncResult) As TestBook.Response Implements IConfigurableBookService.EndTestBook
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The operation name sent is "ExtractPolicy", which differs from "ExtractPolicyForm"
        ''' below. Each proxy method maps to its own operation.
        ''' </summary>
        Public Function ExtractPolicy(request As ExtractPolicy.Request) As ExtractPolicy.Response Implements IConfigurableBookService.ExtractPolicy
            ' No literal pins the name here. Renaming this method to match another operation would
            ' silently send requests under that other name.
            Return Execute(Of ExtractPolicy.Request, ExtractPolicy.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This throws without touching the request, so nothing about the extraction is started.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginExtractPolicy(request As ExtractPolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginExtractPolicy
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndExtractPolicy(e As IAsyncResult) As ExtractPolicy.Response Implements IConfigurableBookService.EndExtractPolicy
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "ExtractPolicyForm". Its request and response types come from the
        ''' ExtractPolicyForm group, separate from ExtractPolicy's, so the two operations share no
        ''' message types.
        ''' </summary>
        Public Function ExtractPolicyForm(request As ExtractPolicyForm.Request) As ExtractPolicyForm.Response Implements IConfigurableBookService.ExtractPolicyForm
            Return Execute(Of ExtractPolicyForm.Request, ExtractPolicyForm.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginExtractPolicyForm(request As ExtractPolicyForm.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginExtractPolicyForm
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndExtractPolicyForm(e As IAsyncResult) As ExtractPolicyForm.Response Implements IConfigurableBookService.EndExtractPolicyForm
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Sends "DeleteAnalysis". LoadAnalysis and SaveAnalysis further down follow the same
        ''' pattern, and each passes its own method name, so the three reach Execute under different
        ''' names.
        ''' </summary>
        Public Function DeleteAnalysis(request As DeleteAnalysis.Request) As DeleteAnalysis.Response Implements IConfigurableBookService.DeleteAnalysis
            Return Execute(Of DeleteAnalysis.Request, DeleteAnalysis.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginDeleteAnalysis(request As DeleteAnalysis.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginDeleteAnalysis
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The IAsyncResult is unused, so this fails the same way whether or not a Begin call came
        ''' first.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndDeleteAnalysis(e As IAsyncResult) As DeleteAnalysis.Response Implements IConfigurableBookService.EndDeleteAnalysis
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The operation name is the full method name "ExtractPoliciesToTestRateVersions", so it
        ''' stays distinct from "ExtractPoliciesToRate".
        ''' </summary>
        Public Function ExtractPoliciesToTestRateVersions(request As ExtractPoliciesToTestRateVersions.Request) As ExtractPoliciesToTestRateVersions.Response Implements IConfigurableBookService.ExtractPoliciesToTestRateVersions
            ' The reflected name is the whole identifier. Nothing trims or shortens it, so even a
            ' long method name reaches Execute exactly as declared.
            Return Execute(Of ExtractPoliciesToTestRateVersions.Request, ExtractPoliciesToTestRateVersions.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The callback and state arguments exist only to match the interface signature and are
        ''' discarded by the throw.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginExtractPoliciesToTestRateVersions(request As ExtractPoliciesToTestRateVersions.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginExtractPoliciesToTestRateVersions
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndExtractPoliciesToTestRateVersions(e As IAsyncResult) As ExtractPoliciesToTestRateVersions.Response Implements IConfigurableBookService.EndExtractPoliciesToTestRateVersions
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "ExtractPoliciesToRate". Its message types differ from those of
        ''' ExtractPoliciesToTestRateVersions, so moving a caller from one to the other means
        ''' building a different request.
        ''' </summary>
        Public Function ExtractPoliciesToRate(request As ExtractPoliciesToRate.Request) As ExtractPoliciesToRate.Response Implements IConfigurableBookService.ExtractPoliciesToRate
            Return Execute(Of ExtractPoliciesToRate.Request, ExtractPoliciesToRate.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginExtractPoliciesToRate(request As ExtractPoliciesToRate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginExtractPoliciesToRate
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndExtractPoliciesToRate(e As IAsyncResult) As ExtractPoliciesToRate.Response Implements IConfigurableBookService.EndExtractPoliciesToRate
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "LoadAnalysis". Renaming this method, for example to LoadAnalyses, would change
        ''' the operation name sent without any compile error, because the name comes from
        ''' reflection.
        ''' </summary>
        Public Function LoadAnalysis(request As LoadAnalysis.Request) As LoadAnalysis.Response Implements IConfigurableBookService.LoadAnalysis
            Return Execute(Of LoadAnalysis.Request, LoadAnalysis.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Throws at once, so a caller cannot overlap an analysis load with other work through this
        ''' member.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginLoadAnalysis(request As LoadAnalysis.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginLoadAnalysis
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndLoadAnalysis(e As IAsyncResult) As LoadAnalysis.Response Implements IConfigurableBookService.EndLoadAnalysis
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "SaveAnalysis". The full method name keeps it apart from both "Save" and
        ''' "SaveNew".
        ''' </summary>
        Public Function SaveAnalysis(request As SaveAnalysis.Request) As SaveAnalysis.Response Implements IConfigurableBookService.SaveAnalysis
            Return Execute(Of SaveAnalysis.Request, SaveAnalysis.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Like every Begin member in this class, this one throws without reading the request, the
        ''' callback or the state.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginSaveAnalysis(request As SaveAnalysis.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginSaveAnalysis
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndSaveAnalysis(e As IAsyncResult) As SaveAnalysis.Response Implements IConfigurableBookService.EndSaveAnalysis
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Sends "RatePolicy" with RatePolicy message types. It shares nothing with
        ''' ExtractPoliciesToRate beyond the common Execute call.
        ''' </summary>
        Public Function RatePolicy(request As RatePolicy.Request) As RatePolicy.Response Implements IConfigurableBookService.RatePolicy
            Return Execute(Of RatePolicy.Request, RatePolicy.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The asynchronous form of rating is unavailable, and the throw happens before any request
        ''' could be sent.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginRatePolicy(request As RatePolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginRatePolicy
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndRatePolicy(e As IAsyncResult) As RatePolicy.Response Implements IConfigurableBookService.EndRatePolicy
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Fully qualifying System.Reflection gives the same name, "GenerateBook", as the shorter
        ''' form used by the other methods.
        ''' </summary>
        Public Function GenerateBook(request As GenerateBook.Request) As GenerateBook.Response Implements IConfigurableBookService.GenerateBook
            ' Only the qualification differs from the neighbouring methods. The request still goes
            ' to Execute unchanged, in the same single call.
            Return Execute(Of GenerateBook.Request, GenerateBook.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' This is the last Begin member, and it throws like every other one, so no asynchronous
        ''' path exists anywhere in this proxy.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginGenerateBook(request As GenerateBook.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IConfigurableBookService.BeginGenerateBook
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Because the class implements the whole IConfigurableBookService interface, any operation
        ''' added there would need the same trio here: a synchronous method that calls Execute, plus
        ''' a Begin and an End member.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndGenerateBook(e As IAsyncResult) As GenerateBook.Response Implements IConfigurableBookService.EndGenerateBook
            Throw New NotImplementedException()
        End Function

#End Region

    End Class
End Namespace
