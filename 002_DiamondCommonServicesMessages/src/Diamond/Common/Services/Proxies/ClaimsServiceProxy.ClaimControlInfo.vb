Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports Diamond.Common.Services.Messages.ClaimsService
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies

Partial Public Class ClaimsServiceProxy
    Inherits ProxyBase
    Implements IClaimsService

#Region " IClaimsService Members "

#Region "GetVersionIdForPolicyId type functions are no longer called in v4"
    ''' <summary>
    ''' This method exists only because IClaimsService declares an asynchronous Begin/End pair for
    ''' every operation. Every Begin and End method in this class throws NotImplementedException
    ''' before it reads its arguments. So the callback is never invoked, no IAsyncResult is ever
    ''' produced, and callers must use the synchronous method of the same operation.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginGetVersionIdForPolicyIdNum(ByVal request As GetVersionIdForPolicyIdVer.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginGetVersionIdForPolicyIdNum
        ' The brackets around object escape the Visual Basic keyword Object so it can serve as a
        ' parameter name. In the standard Begin/End pattern, this is the caller's state value that
        ' an IAsyncResult would expose as AsyncState.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This throws for any argument, including Nothing. No Begin method here ever returns, so there
    ''' is no pending call for it to complete.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndGetVersionIdForPolicyIdNum(ByVal e As System.IAsyncResult) As GetVersionIdForPolicyIdVer.Response Implements Interfaces.IClaimsService.EndGetVersionIdForPolicyIdNum
        ' The throw comes first and has no branch, so an IAsyncResult from another proxy, one from
        ' another operation, and Nothing all end in the same NotImplementedException rather than
        ' in an argument error.
        Throw New NotImplementedException()
    End Function
#End Region

    ''' <summary>
    ''' All synchronous operations in this class have this shape. The request goes unchanged to
    ''' Execute, and whatever Execute returns or throws reaches the caller without handling here. A
    ''' Nothing request is passed through as is, with no check at this level.
    ''' </summary>
    Public Function GetVersionIdForPolicyNoLossDate(ByVal request As GetVersionIdForPolicyNoLossDate.Request) As GetVersionIdForPolicyNoLossDate.Response Implements IClaimsService.GetVersionIdForPolicyNoLossDate
        ' The operation name comes from reflection on the running method, so the method's own name
        ' is part of the call. Renaming the method changes the string Execute receives, even
        ' though the Implements clause still binds it to the same interface member. Copying this
        ' body into a new operation only needs the two type arguments changed. They must be the
        ' Request and Response of that operation, matching the parameter and return types.
        Return Me.Execute(Of GetVersionIdForPolicyNoLossDate.Request, GetVersionIdForPolicyNoLossDate.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' EditorBrowsableState.Never keeps this member out of IntelliSense lists in projects that
    ''' reference the compiled assembly. The member is still Public and callable, both directly and
    ''' through an IClaimsService reference, and only the throw below stops its use.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginGetVersionIdForPolicyNoLossDate(ByVal request As GetVersionIdForPolicyNoLossDate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginGetVersionIdForPolicyNoLossDate
        ' The exception surfaces on the caller's own thread as soon as Begin is called, before any
        ' request leaves the process. A caller that catches it and then waits for the callback
        ' would wait with nothing to complete it.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The Implements clause, not the method name, binds this End method to its interface member.
    ''' Deleting the method, even though it only throws, stops ClaimsServiceProxy from compiling as
    ''' an IClaimsService.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndGetVersionIdForPolicyNoLossDate(ByVal e As System.IAsyncResult) As GetVersionIdForPolicyNoLossDate.Response Implements Interfaces.IClaimsService.EndGetVersionIdForPolicyNoLossDate
        ' No GetVersionIdForPolicyNoLossDate.Response can come out of this path, so code that
        ' handles that response belongs only after a call to the synchronous method.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Each synchronous operation below makes exactly one Execute call, with no retry, caching or
    ''' check of the result at this level. Whether a failed call is repeated is up to the caller,
    ''' and that matters as much for the Save, Delete and Update operations as for the Load ones.
    ''' </summary>
    Public Function LoadAgencyInfo(ByVal request As LoadAgencyInfo.Request) As LoadAgencyInfo.Response Implements IClaimsService.LoadAgencyInfo
        ' Here MethodBase.GetCurrentMethod.Name yields "LoadAgencyInfo", so Execute receives that
        ' string together with the LoadAgencyInfo Request and Response types.
        Return Me.Execute(Of LoadAgencyInfo.Request, LoadAgencyInfo.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    ''' <summary>
    ''' Every operation in this class comes as three members: the synchronous method, a Begin method
    ''' and an End method, each tied by its own Implements clause. Adding an operation to
    ''' IClaimsService therefore means adding all three members here.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyInfo(ByVal request As LoadAgencyInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadAgencyInfo
        ' Code that reaches this proxy through IClaimsService cannot tell from the interface alone
        ' that this pair is unavailable. Only this exception at run time shows it.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyInfo(ByVal e As System.IAsyncResult) As LoadAgencyInfo.Response Implements Interfaces.IClaimsService.EndLoadAgencyInfo
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The reflected name is "LoadAgencyProducerInfo". Although it starts like LoadAgencyInfo, the
    ''' full method name is passed, so the two operations reach Execute as distinct strings.
    ''' </summary>
    Public Function LoadAgencyProducerInfo(ByVal request As LoadAgencyProducerInfo.Request) As LoadAgencyProducerInfo.Response Implements IClaimsService.LoadAgencyProducerInfo
        Return Me.Execute(Of LoadAgencyProducerInfo.Request, LoadAgencyProducerInfo.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadAgencyProducerInfo(ByVal request As LoadAgencyProducerInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadAgencyProducerInfo
        ' No IAsyncResult is ever created, so for this operation there is no wait handle,
        ' IsCompleted flag or completion callback to observe.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadAgencyProducerInfo(ByVal e As System.IAsyncResult) As LoadAgencyProducerInfo.Response Implements Interfaces.IClaimsService.EndLoadAgencyProducerInfo
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "LoadClaimantInfo". This method returns Execute's result directly and
    ''' starts no other work, so the calling thread is held until Execute returns.
    ''' </summary>
    Public Function LoadClaimantInfo(ByVal request As LoadClaimantInfo.Request) As LoadClaimantInfo.Response Implements IClaimsService.LoadClaimantInfo
        Return Me.Execute(Of LoadClaimantInfo.Request, LoadClaimantInfo.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadClaimantInfo(ByVal request As LoadClaimantInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimantInfo
        ' To run LoadClaimantInfo in the background, a caller has to wrap the synchronous method
        ' itself, for example in a task, because this Begin method fails at once.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadClaimantInfo(ByVal e As System.IAsyncResult) As LoadClaimantInfo.Response Implements Interfaces.IClaimsService.EndLoadClaimantInfo
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The string here is "SaveClaimControlPropertyAppraisal". The vehicle method below has the
    ''' same body shape and a name that differs in one word, so editing one by copying the other
    ''' changes which operation name Execute sees.
    ''' </summary>
    Public Function SaveClaimControlPropertyAppraisal(ByVal request As SaveClaimControlPropertyAppraisal.Request) As SaveClaimControlPropertyAppraisal.Response Implements IClaimsService.SaveClaimControlPropertyAppraisal
        Return Me.Execute(Of SaveClaimControlPropertyAppraisal.Request, SaveClaimControlPropertyAppraisal.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginSaveClaimControlPropertyAppraisal(ByVal request As SaveClaimControlPropertyAppraisal.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveClaimControlPropertyAppraisal
        ' The attribute affects only editor listing, not interface dispatch or reflection. A call
        ' made through an IClaimsService reference still lands on this method and its throw.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndSaveClaimControlPropertyAppraisal(ByVal e As System.IAsyncResult) As SaveClaimControlPropertyAppraisal.Response Implements Interfaces.IClaimsService.EndSaveClaimControlPropertyAppraisal
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "SaveClaimControlVehicleAppraisal". The Request and Response here come from
    ''' the vehicle message group, which is separate from the property appraisal pair above.
    ''' </summary>
    Public Function SaveClaimControlVehicleAppraisal(ByVal request As SaveClaimControlVehicleAppraisal.Request) As SaveClaimControlVehicleAppraisal.Response Implements IClaimsService.SaveClaimControlVehicleAppraisal
        Return Me.Execute(Of SaveClaimControlVehicleAppraisal.Request, SaveClaimControlVehicleAppraisal.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginSaveClaimControlVehicleAppraisal(ByVal request As SaveClaimControlVehicleAppraisal.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveClaimControlVehicleAppraisal
        ' NotImplementedException is a distinct exception type, so catch blocks that filter only
        ' on other exception types let it pass to outer handlers.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndSaveClaimControlVehicleAppraisal(ByVal e As System.IAsyncResult) As SaveClaimControlVehicleAppraisal.Response Implements Interfaces.IClaimsService.EndSaveClaimControlVehicleAppraisal
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' SaveAppraiser and DeleteAppraiser take different message groups, each with its own Request
    ''' and Response. Reusing the SaveAppraiser types in DeleteAppraiser would pair the
    ''' "DeleteAppraiser" name with the wrong message types.
    ''' </summary>
    Public Function SaveAppraiser(ByVal request As SaveAppraiser.Request) As SaveAppraiser.Response Implements IClaimsService.SaveAppraiser
        Return Me.Execute(Of SaveAppraiser.Request, SaveAppraiser.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginSaveAppraiser(ByVal request As SaveAppraiser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveAppraiser
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndSaveAppraiser(ByVal e As System.IAsyncResult) As SaveAppraiser.Response Implements Interfaces.IClaimsService.EndSaveAppraiser
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "DeleteAppraiser" and the DeleteAppraiser Request, and the response goes
    ''' back to the caller without being examined here.
    ''' </summary>
    Public Function DeleteAppraiser(ByVal request As DeleteAppraiser.Request) As DeleteAppraiser.Response Implements IClaimsService.DeleteAppraiser
        Return Me.Execute(Of DeleteAppraiser.Request, DeleteAppraiser.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginDeleteAppraiser(ByVal request As DeleteAppraiser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginDeleteAppraiser
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndDeleteAppraiser(ByVal e As System.IAsyncResult) As DeleteAppraiser.Response Implements Interfaces.IClaimsService.EndDeleteAppraiser
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The reflected name here is "LoadContact". Execute receives it with the LoadContact Request
    ''' and Response as its two type arguments.
    ''' </summary>
    Public Function LoadContact(ByVal request As LoadContact.Request) As LoadContact.Response Implements IClaimsService.LoadContact
        Return Me.Execute(Of LoadContact.Request, LoadContact.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadContact(ByVal request As LoadContact.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadContact
        ' Nothing is recorded or logged before the throw, so a call to this Begin method leaves no
        ' trace from this method apart from the exception itself.
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadContact(ByVal e As System.IAsyncResult) As LoadContact.Response Implements Interfaces.IClaimsService.EndLoadContact
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute gets "LoadInsured" here and "LoadInsuredInfo" in the next method. Because the full
    ''' name is reflected, one name being a prefix of the other does not make them collide.
    ''' </summary>
    Public Function LoadInsured(ByVal request As LoadInsured.Request) As LoadInsured.Response Implements IClaimsService.LoadInsured
        Return Me.Execute(Of LoadInsured.Request, LoadInsured.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadInsured(ByVal request As LoadInsured.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadInsured
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadInsured(ByVal e As System.IAsyncResult) As LoadInsured.Response Implements Interfaces.IClaimsService.EndLoadInsured
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The reflected name is "LoadInsuredInfo", and the result is typed as
    ''' LoadInsuredInfo.Response, not the LoadInsured.Response of the method above.
    ''' </summary>
    Public Function LoadInsuredInfo(ByVal request As LoadInsuredInfo.Request) As LoadInsuredInfo.Response Implements IClaimsService.LoadInsuredInfo
        Return Me.Execute(Of LoadInsuredInfo.Request, LoadInsuredInfo.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadInsuredInfo(ByVal request As LoadInsuredInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadInsuredInfo
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadInsuredInfo(ByVal e As System.IAsyncResult) As LoadInsuredInfo.Response Implements Interfaces.IClaimsService.EndLoadInsuredInfo
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "UpdateClaimSubmission". Like the other write operations, it gets no
    ''' confirmation step or local record of the change at this level.
    ''' </summary>
    Public Function UpdateClaimSubmission(ByVal request As UpdateClaimSubmission.Request) As UpdateClaimSubmission.Response Implements IClaimsService.UpdateClaimSubmission
        Return Me.Execute(Of UpdateClaimSubmission.Request, UpdateClaimSubmission.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginUpdateClaimSubmission(ByVal request As UpdateClaimSubmission.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginUpdateClaimSubmission
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndUpdateClaimSubmission(ByVal e As System.IAsyncResult) As UpdateClaimSubmission.Response Implements Interfaces.IClaimsService.EndUpdateClaimSubmission
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' For "DeletePendingClaimControl" the response is returned exactly as Execute gives it. This
    ''' method does not inspect it to learn whether anything was deleted.
    ''' </summary>
    Public Function DeletePendingClaimControl(ByVal request As DeletePendingClaimControl.Request) As DeletePendingClaimControl.Response Implements IClaimsService.DeletePendingClaimControl
        Return Me.Execute(Of DeletePendingClaimControl.Request, DeletePendingClaimControl.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginDeletePendingClaimControl(ByVal request As DeletePendingClaimControl.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginDeletePendingClaimControl
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndDeletePendingClaimControl(ByVal e As System.IAsyncResult) As DeletePendingClaimControl.Response Implements Interfaces.IClaimsService.EndDeletePendingClaimControl
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "ValidateClaimant". The validation result comes back inside
    ''' ValidateClaimant.Response, and nothing here turns a failed validation into an exception.
    ''' </summary>
    Public Function ValidateClaimant(ByVal request As ValidateClaimant.Request) As ValidateClaimant.Response Implements IClaimsService.ValidateClaimant
        Return Me.Execute(Of ValidateClaimant.Request, ValidateClaimant.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginValidateClaimant(ByVal request As ValidateClaimant.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginValidateClaimant
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndValidateClaimant(ByVal e As System.IAsyncResult) As ValidateClaimant.Response Implements Interfaces.IClaimsService.EndValidateClaimant
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The string handed to Execute is "ValidateNewClaimOccurrence".
    ''' </summary>
    Public Function ValidateNewClaimOccurrence(ByVal request As ValidateNewClaimOccurrence.Request) As ValidateNewClaimOccurrence.Response Implements IClaimsService.ValidateNewClaimOccurrence
        Return Me.Execute(Of ValidateNewClaimOccurrence.Request, ValidateNewClaimOccurrence.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginValidateNewClaimOccurrence(ByVal request As ValidateNewClaimOccurrence.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginValidateNewClaimOccurrence
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndValidateNewClaimOccurrence(ByVal e As System.IAsyncResult) As ValidateNewClaimOccurrence.Response Implements Interfaces.IClaimsService.EndValidateNewClaimOccurrence
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute is called with "LoadClaimControlListedAIData" here and
    ''' "LoadClaimControlListedAIDataAll" below. The suffix gives a separate name and a separate
    ''' message group, not a flag on the same request.
    ''' </summary>
    Public Function LoadClaimControlListedAIData(ByVal request As LoadClaimControlListedAIData.Request) As LoadClaimControlListedAIData.Response Implements IClaimsService.LoadClaimControlListedAIData
        Return Me.Execute(Of LoadClaimControlListedAIData.Request, LoadClaimControlListedAIData.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadClaimControlListedAIData(ByVal request As LoadClaimControlListedAIData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimControlListedAIData
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadClaimControlListedAIData(ByVal e As System.IAsyncResult) As LoadClaimControlListedAIData.Response Implements Interfaces.IClaimsService.EndLoadClaimControlListedAIData
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Here the reflected string is "LoadClaimControlListedAIDataAll", suffix included.
    ''' </summary>
    Public Function LoadClaimControlListedAIDataAll(ByVal request As LoadClaimControlListedAIDataAll.Request) As LoadClaimControlListedAIDataAll.Response Implements IClaimsService.LoadClaimControlListedAIDataAll
        Return Me.Execute(Of LoadClaimControlListedAIDataAll.Request, LoadClaimControlListedAIDataAll.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadClaimControlListedAIDataAll(ByVal request As LoadClaimControlListedAIDataAll.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimControlListedAIDataAll
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadClaimControlListedAIDataAll(ByVal e As System.IAsyncResult) As LoadClaimControlListedAIDataAll.Response Implements Interfaces.IClaimsService.EndLoadClaimControlListedAIDataAll
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "LoadClaimControlListedVehicles". The single request object carries
    ''' everything sent, since this method adds no parameters of its own.
    ''' </summary>
    Public Function LoadClaimControlListedVehicles(ByVal request As LoadClaimControlListedVehicles.Request) As LoadClaimControlListedVehicles.Response Implements IClaimsService.LoadClaimControlListedVehicles
        Return Me.Execute(Of LoadClaimControlListedVehicles.Request, LoadClaimControlListedVehicles.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadClaimControlListedVehicles(ByVal request As LoadClaimControlListedVehicles.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimControlListedVehicles
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadClaimControlListedVehicles(ByVal e As System.IAsyncResult) As LoadClaimControlListedVehicles.Response Implements Interfaces.IClaimsService.EndLoadClaimControlListedVehicles
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The reflected name is "LoadClaimControlListedProperties", which is the property counterpart
    ''' of the vehicle call above and has its own Request and Response pair.
    ''' </summary>
    Public Function LoadClaimControlListedProperties(ByVal request As LoadClaimControlListedProperties.Request) As LoadClaimControlListedProperties.Response Implements IClaimsService.LoadClaimControlListedProperties
        Return Me.Execute(Of LoadClaimControlListedProperties.Request, LoadClaimControlListedProperties.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadClaimControlListedProperties(ByVal request As LoadClaimControlListedProperties.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimControlListedProperties
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadClaimControlListedProperties(ByVal e As System.IAsyncResult) As LoadClaimControlListedProperties.Response Implements Interfaces.IClaimsService.EndLoadClaimControlListedProperties
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' LoadRecentClaimListForUser and SaveRecentClaimForUser use separate message groups. Their
    ''' names differ in more than the verb (ClaimList versus Claim), so one cannot be made from the
    ''' other by swapping Load and Save.
    ''' </summary>
    Public Function LoadRecentClaimListForUser(ByVal request As LoadRecentClaimListForUser.Request) As LoadRecentClaimListForUser.Response Implements IClaimsService.LoadRecentClaimListForUser
        Return Me.Execute(Of LoadRecentClaimListForUser.Request, LoadRecentClaimListForUser.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadRecentClaimListForUser(ByVal request As LoadRecentClaimListForUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadRecentClaimListForUser
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadRecentClaimListForUser(ByVal e As System.IAsyncResult) As LoadRecentClaimListForUser.Response Implements Interfaces.IClaimsService.EndLoadRecentClaimListForUser
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "SaveRecentClaimForUser" with that operation's Request and Response.
    ''' </summary>
    Public Function SaveRecentClaimForUser(ByVal request As SaveRecentClaimForUser.Request) As SaveRecentClaimForUser.Response Implements IClaimsService.SaveRecentClaimForUser
        Return Me.Execute(Of SaveRecentClaimForUser.Request, SaveRecentClaimForUser.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginSaveRecentClaimForUser(ByVal request As SaveRecentClaimForUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveRecentClaimForUser
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndSaveRecentClaimForUser(ByVal e As System.IAsyncResult) As SaveRecentClaimForUser.Response Implements Interfaces.IClaimsService.EndSaveRecentClaimForUser
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The name passed is "LoadClaimDetailInfo", taken from this method as compiled.
    ''' </summary>
    Public Function LoadClaimDetailInfo(ByVal request As LoadClaimDetailInfo.Request) As LoadClaimDetailInfo.Response Implements IClaimsService.LoadClaimDetailInfo
        Return Me.Execute(Of LoadClaimDetailInfo.Request, LoadClaimDetailInfo.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginLoadClaimDetailInfo(ByVal request As LoadClaimDetailInfo.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimDetailInfo
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndLoadClaimDetailInfo(ByVal e As System.IAsyncResult) As LoadClaimDetailInfo.Response Implements Interfaces.IClaimsService.EndLoadClaimDetailInfo
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Execute receives "ChangeLossDate". Although this operation changes data, it follows the same
    ''' path as the Load methods: one Execute call and no confirmation step here.
    ''' </summary>
    Public Function ChangeLossDate(ByVal request As ChangeLossDate.Request) As ChangeLossDate.Response Implements IClaimsService.ChangeLossDate
        Return Me.Execute(Of ChangeLossDate.Request, ChangeLossDate.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginChangeLossDate(ByVal request As ChangeLossDate.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginChangeLossDate
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndChangeLossDate(ByVal e As System.IAsyncResult) As ChangeLossDate.Response Implements Interfaces.IClaimsService.EndChangeLossDate
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The reflected name is "Validate3rdParty", digit included. The string comes from the compiled
    ''' method name, so it matches the declaration exactly and there is no separate literal to keep
    ''' in step.
    ''' </summary>
    Public Function Validate3rdParty(ByVal request As Validate3rdParty.Request) As Validate3rdParty.Response Implements IClaimsService.Validate3rdParty
        Return Me.Execute(Of Validate3rdParty.Request, Validate3rdParty.Response)(request, MethodBase.GetCurrentMethod.Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function BeginValidate3rdParty(ByVal request As Validate3rdParty.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginValidate3rdParty
        Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)> _
    Public Function EndValidate3rdParty(ByVal e As System.IAsyncResult) As Validate3rdParty.Response Implements Interfaces.IClaimsService.EndValidate3rdParty
        ' Every Begin and End method in this region ends in this same unconditional
        ' NotImplementedException, so each operation here completes only through its synchronous
        ' method.
        Throw New NotImplementedException()
    End Function

#End Region

End Class

End Namespace
