Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Messages.ClaimsService
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies

    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements IClaimsService

        ''' <summary>
        ''' Every Begin/End member in this class throws NotImplementedException, so only the
        ''' synchronous methods reach the executor. EditorBrowsable(Never) only hides these members
        ''' from IntelliSense; a caller going through IClaimsService can still invoke them and will
        ''' get the exception at run time. They remain because each Implements clause needs a
        ''' matching member for the class to compile.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndClearCoverageIssue(e As IAsyncResult) As ClearCoverageIssue.Response Implements IClaimsService.EndClearCoverageIssue

            ' The exception is raised before e is looked at, so an End call ends the same way
            ' whatever IAsyncResult it is given, including Nothing.
            Throw New NotImplementedException

        End Function

#Region " [  AddCoverageIssues  ] "

        ''' <summary>
        ''' The synchronous operations share one shape: the request is handed to Execute unchanged,
        ''' typed by its Request/Response pair, together with the name of the executing method read
        ''' through reflection on every call. Here that string is "AddCoverageIssues".
        ''' </summary>
        Public Function AddCoverageIssues(request As AddCoverageIssues.Request) As AddCoverageIssues.Response Implements IClaimsService.AddCoverageIssues

            ' The name is taken from this method, not from the interface member in the Implements
            ' clause. VB allows the two to differ, so renaming the method changes the string
            ' passed even though IClaimsService.AddCoverageIssues stays the same. Keep both names
            ' identical.
            Return Execute(Of AddCoverageIssues.Request, AddCoverageIssues.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Begin members follow the Begin/End pairing of the .NET asynchronous programming model:
        ''' they take a callback and a state object and return an IAsyncResult. Here only that
        ''' signature is kept, because the body throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginAddCoverageIssues(request As AddCoverageIssues.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginAddCoverageIssues

            ' The callback is never invoked and the state object is never read, because the body
            ' throws before anything else runs.
            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The e parameter would carry the IAsyncResult returned by BeginAddCoverageIssues. That
        ''' member never returns, so no sequence of calls leads to a result from this one.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndAddCoverageIssues(e As IAsyncResult) As AddCoverageIssues.Response Implements IClaimsService.EndAddCoverageIssues

            ' The parameterless constructor gives NotImplementedException its default message, so
            ' the text does not name the operation. The stack trace shows which End member was
            ' called.
            Throw New NotImplementedException

        End Function

#End Region

#Region " [  LoadLitigationExpenses  ] "
        ''' <summary>
        ''' Forwards a LoadLitigationExpenses request to Execute along with the string
        ''' "LoadLitigationExpenses", and returns Execute's response as it comes back. The request
        ''' is not checked here, so a Nothing request reaches Execute as Nothing and any error comes
        ''' from there.
        ''' </summary>
        Public Function LoadLitigationExpenses(request As LoadLitigationExpenses.Request) As LoadLitigationExpenses.Response Implements IClaimsService.LoadLitigationExpenses

            ' GetCurrentMethod reports the method it is called from. Moving this expression into a
            ' shared helper would pass the helper's name instead of "LoadLitigationExpenses".
            Return Execute(Of LoadLitigationExpenses.Request, LoadLitigationExpenses.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' The attribute changes nothing at run time. Without it this member would show in
        ''' IntelliSense next to the synchronous LoadLitigationExpenses, where picking it by mistake
        ''' always ends in an exception.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadLitigationExpenses(request As LoadLitigationExpenses.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadLitigationExpenses

            ' Nothing runs before the Throw. The request, callback and state object are not
            ' validated, and no side effect happens.
            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The Response type in this signature exists only to match the interface member. No
        ''' LoadLitigationExpenses.Response is ever created on this path.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadLitigationExpenses(e As IAsyncResult) As LoadLitigationExpenses.Response Implements IClaimsService.EndLoadLitigationExpenses

            ' Throws for any argument, because e is never inspected.
            Throw New NotImplementedException

        End Function

#End Region

#Region " [  LoadDashboardNegotiations  ] "

        ''' <summary>
        ''' Sends the request to Execute with the name read by reflection and returns the result.
        ''' Name gives the simple method name, with no class or namespace, so the string stays the
        ''' same if the class moves to another namespace.
        ''' </summary>
        Public Function LoadDashboardNegotiations(request As LoadDashboardNegotiations.Request) As LoadDashboardNegotiations.Response Implements IClaimsService.LoadDashboardNegotiations

            ' Passes "LoadDashboardNegotiations" as the method name.
            Return Execute(Of LoadDashboardNegotiations.Request, LoadDashboardNegotiations.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Returns whatever Execute produces for an UpdateMedicalTreatmentSummary request. Adding a
        ''' GetCurrentMethod argument here would change which Execute overload the call binds to,
        ''' not just add a value, so treat such a change as a change of the call itself.
        ''' </summary>
        Public Function UpdateMedicalTreatmentSummary(request As UpdateMedicalTreatmentSummary.Request) As UpdateMedicalTreatmentSummary.Response Implements IClaimsService.UpdateMedicalTreatmentSummary

            ' Execute gets the request alone here. Unlike every other operation in this class, no
            ' method name is supplied, so renaming this method does not change the arguments this
            ' call passes.
            Return Execute(Of UpdateMedicalTreatmentSummary.Request, UpdateMedicalTreatmentSummary.Response)(request)

        End Function

#End Region

#Region " [ ClaimNegotiationGenerateDiary ] "
        ''' <summary>
        ''' Sends the request to Execute with this method's name and returns Execute's response
        ''' unchanged. GetCurrentMethod is evaluated on every call, so each request pays for a
        ''' reflection lookup instead of reading a stored string.
        ''' </summary>
        Public Function ClaimNegotiationGenerateDiary(request As ClaimNegotiationGenerateDiary.Request) As ClaimNegotiationGenerateDiary.Response Implements IClaimsService.ClaimNegotiationGenerateDiary

            ' Passes "ClaimNegotiationGenerateDiary", the name as declared here.
            Return Execute(Of ClaimNegotiationGenerateDiary.Request, ClaimNegotiationGenerateDiary.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function
#End Region

#Region " [ SaveClaimAppraisalACD ] "

        ''' <summary>
        ''' Sends the request with its name and returns Execute's response. Because the name comes
        ''' from reflection, the literal "SaveClaimAppraisalACD" appears nowhere as a string in this
        ''' file. The link between method and operation lives only in the method's identifier.
        ''' </summary>
        Public Function SaveClaimAppraisalACD(request As SaveClaimAppraisalACD.Request) As SaveClaimAppraisalACD.Response Implements IClaimsService.SaveClaimAppraisalACD

            ' Passes "SaveClaimAppraisalACD" exactly as spelled, including the letter case of the
            ' suffix.
            Return Execute(Of SaveClaimAppraisalACD.Request, SaveClaimAppraisalACD.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' The state parameter is written [object] because Object is a Visual Basic keyword, and
        ''' the brackets let it serve as a parameter name.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimAppraisalACD(request As SaveClaimAppraisalACD.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveClaimAppraisalACD

            ' Like every Begin member here, this throws before the callback could be scheduled, so
            ' no IAsyncResult is ever produced for the matching End call.
            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Hidden from IntelliSense in the same way as its Begin counterpart.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimAppraisalACD(e As IAsyncResult) As SaveClaimAppraisalACD.Response Implements IClaimsService.EndSaveClaimAppraisalACD

            ' Any IAsyncResult passed in, from whatever source, ends here in
            ' NotImplementedException.
            Throw New NotImplementedException

        End Function
#End Region

#Region " [ LoadOpenClaimsForClaimPersonnel ] "
        ''' <summary>
        ''' Sends the request with its name and returns Execute's response. The underscore continues
        ''' the declaration onto the next line, and the Implements clause there still binds this
        ''' method to IClaimsService.LoadOpenClaimsForClaimPersonnel.
        ''' </summary>
        Public Function LoadOpenClaimsForClaimPersonnel(request As LoadOpenClaimsForClaimPersonnel.Request) As LoadOpenClaimsForClaimPersonnel.Response _
            Implements IClaimsService.LoadOpenClaimsForClaimPersonnel

            ' The method name is read at the point of the call. A wrapper method inserted between
            ' the caller and Execute would change what GetCurrentMethod reports only if the
            ' expression moved into that wrapper.
            Return Execute(Of LoadOpenClaimsForClaimPersonnel.Request, LoadOpenClaimsForClaimPersonnel.Response)(request, System.Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' The square brackets around Never only mark it as an identifier. They select the same
        ''' EditorBrowsableState.Never value that the other members use without brackets.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.[Never])>
        Public Function BeginLoadOpenClaimsForClaimPersonnel(request As LoadOpenClaimsForClaimPersonnel.Request, callback As AsyncCallback,
                                                        [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginLoadOpenClaimsForClaimPersonnel

            ' The Throw comes before any use of the request, callback or [object] state argument,
            ' so none of them is read.
            Throw New NotImplementedException
        End Function

        ''' <summary>
        ''' Same bracketed attribute spelling as the Begin member above, with the same effect.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.[Never])>
        Public Function EndLoadOpenClaimsForClaimPersonnel(e As IAsyncResult) As LoadOpenClaimsForClaimPersonnel.Response Implements IClaimsService.EndLoadOpenClaimsForClaimPersonnel

            ' Throws whatever e holds, because the body never looks at it.
            Throw New NotImplementedException
        End Function
#End Region

#Region " [ LoadOpenFeaturesForClaimPersonnel ] "

        ''' <summary>
        ''' Returns the response Execute gives for a LoadOpenFeaturesForClaimPersonnel request.
        ''' Nothing in the response is filtered or added by this method.
        ''' </summary>
        Public Function LoadOpenFeaturesForClaimPersonnel(request As LoadOpenFeaturesForClaimPersonnel.Request) As LoadOpenFeaturesForClaimPersonnel.Response _
            Implements IClaimsService.LoadOpenFeaturesForClaimPersonnel

            ' Reflection.MethodInfo.GetCurrentMethod is the same shared member that the earlier
            ' methods reach through the fully qualified System.Reflection prefix.
            Return Execute(Of LoadOpenFeaturesForClaimPersonnel.Request, LoadOpenFeaturesForClaimPersonnel.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden like the other Begin members. The line break inside the parameter list needs no
        ''' underscore, because Visual Basic continues implicitly after a comma.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadOpenFeaturesForClaimPersonnel(request As LoadOpenFeaturesForClaimPersonnel.Request, callback As AsyncCallback,
                                                            [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginLoadOpenFeaturesForClaimPersonnel

            ' No IAsyncResult is built, so EndLoadOpenFeaturesForClaimPersonnel never receives one
            ' from here.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadOpenFeaturesForClaimPersonnel(e As IAsyncResult) As LoadOpenFeaturesForClaimPersonnel.Response Implements IClaimsService.EndLoadOpenFeaturesForClaimPersonnel

            ' Throws before reading e.
            Throw New NotImplementedException
        End Function

#End Region
#Region " [ BulkTransferClaims ] "

        ''' <summary>
        ''' Sends the whole claims transfer request to Execute under the name "BulkTransferClaims"
        ''' and returns the single response. This method keeps no state of its own, so two transfers
        ''' sent at once are two independent Execute calls as far as it is concerned.
        ''' </summary>
        Public Function BulkTransferClaims(request As BulkTransferClaims.Request) As BulkTransferClaims.Response Implements IClaimsService.BulkTransferClaims

            ' The whole request goes out in a single Execute call. Nothing here splits it, so
            ' however many claims it carries travel together in one request.
            Return Execute(Of BulkTransferClaims.Request, BulkTransferClaims.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the claims transfer. Its signature matches the interface member,
        ''' but the body throws at once.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginBulkTransferClaims(request As BulkTransferClaims.Request, callback As AsyncCallback,
                                                [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginBulkTransferClaims
            ' The exception is raised before the request is looked at, so nothing is transferred
            ' on this path.
            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' This End member mirrors BeginBulkTransferClaims and is hidden the same way.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndBulkTransferClaims(e As IAsyncResult) As BulkTransferClaims.Response Implements IClaimsService.EndBulkTransferClaims

            ' Throws whatever e holds.
            Throw New NotImplementedException

        End Function

#End Region

#Region " [ BulkTransferFeatures ] "

        ''' <summary>
        ''' Sends the features transfer to Execute under the name "BulkTransferFeatures" and returns
        ''' the response. Claims and features use separate message types, so a
        ''' BulkTransferClaims.Request cannot be passed here.
        ''' </summary>
        Public Function BulkTransferFeatures(request As BulkTransferFeatures.Request) As BulkTransferFeatures.Response Implements IClaimsService.BulkTransferFeatures

            ' As with BulkTransferClaims, the request goes out in one call with no batching at
            ' this level.
            Return Execute(Of BulkTransferFeatures.Request, BulkTransferFeatures.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the features transfer.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginBulkTransferFeatures(request As BulkTransferFeatures.Request, callback As AsyncCallback,
                                                  [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginBulkTransferFeatures
            ' Throws before the request, callback or state object is touched.
            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Paired End member. It is never given a result, because the Begin member returns none.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndBulkTransferFeatures(e As IAsyncResult) As BulkTransferFeatures.Response Implements IClaimsService.EndBulkTransferFeatures

            Throw New NotImplementedException

        End Function

#End Region

#Region " [ LoadRelatedTasksForClaimPersonnel ] "

        ''' <summary>
        ''' Returns Execute's response for a LoadRelatedTasksForClaimPersonnel request unchanged. It
        ''' follows the same shape as the other ForClaimPersonnel loaders in this class and differs
        ''' only in its message types and the name it passes.
        ''' </summary>
        Public Function LoadRelatedTasksForClaimPersonnel(request As LoadRelatedTasksForClaimPersonnel.Request) As LoadRelatedTasksForClaimPersonnel.Response _
            Implements IClaimsService.LoadRelatedTasksForClaimPersonnel

            ' Passes "LoadRelatedTasksForClaimPersonnel" as the method name.
            Return Execute(Of LoadRelatedTasksForClaimPersonnel.Request, LoadRelatedTasksForClaimPersonnel.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member. Calling it through IClaimsService compiles but throws at run time.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadRelatedTasksForClaimPersonnel(request As LoadRelatedTasksForClaimPersonnel.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginLoadRelatedTasksForClaimPersonnel

            ' No callback is scheduled and no IAsyncResult is returned.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadRelatedTasksForClaimPersonnel(e As IAsyncResult) As LoadRelatedTasksForClaimPersonnel.Response Implements IClaimsService.EndLoadRelatedTasksForClaimPersonnel

            ' Throws before reading e.
            Throw New NotImplementedException
        End Function

#End Region

#Region " [  UpdateWorkflowTypeForClaimClosure  ] "
        ''' <summary>
        ''' Sends the request with the name "UpdateWorkflowTypeForClaimClosure". Both type arguments
        ''' are written out, so the request and response types that Execute works with are fixed at
        ''' compile time for this operation.
        ''' </summary>
        Public Function UpdateWorkflowTypeForClaimClosure(request As UpdateWorkflowTypeForClaimClosure.Request) As UpdateWorkflowTypeForClaimClosure.Response _
            Implements IClaimsService.UpdateWorkflowTypeForClaimClosure

            ' Passes "UpdateWorkflowTypeForClaimClosure". The response comes straight back from
            ' Execute with no checks added by this proxy.
            Return Execute(Of UpdateWorkflowTypeForClaimClosure.Request, UpdateWorkflowTypeForClaimClosure.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the workflow type update.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginUpdateWorkflowTypeForClaimClosure(request As UpdateWorkflowTypeForClaimClosure.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginUpdateWorkflowTypeForClaimClosure

            ' Throws before anything is sent, so the workflow type is not updated through this
            ' member.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndUpdateWorkflowTypeForClaimClosure(e As IAsyncResult) As UpdateWorkflowTypeForClaimClosure.Response Implements IClaimsService.EndUpdateWorkflowTypeForClaimClosure

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function
#End Region

#Region " [ GetCoverageTypeData ] "

        ''' <summary>
        ''' Returns Execute's response for a GetCoverageTypeData request. This method adds no
        ''' caching, so every call goes through Execute again.
        ''' </summary>
        Public Function GetCoverageTypeData(request As GetCoverageTypeData.Request) As GetCoverageTypeData.Response _
            Implements IClaimsService.GetCoverageTypeData

            ' Passes "GetCoverageTypeData".
            Return Execute(Of GetCoverageTypeData.Request, GetCoverageTypeData.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member. Its parameters only satisfy the interface.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetCoverageTypeData(request As GetCoverageTypeData.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginGetCoverageTypeData

            ' Throws before the callback could ever run.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetCoverageTypeData(e As IAsyncResult) As GetCoverageTypeData.Response Implements IClaimsService.EndGetCoverageTypeData

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function
#End Region

#Region " [ CalculateDeductibles ] "

        ''' <summary>
        ''' Sends the request under the name "CalculateDeductibles". Every call reaches Execute, and
        ''' nothing from an earlier call is reused.
        ''' </summary>
        Public Function CalculateDeductibles(request As CalculateDeductibles.Request) As CalculateDeductibles.Response _
            Implements IClaimsService.CalculateDeductibles

            ' The proxy computes nothing itself; whatever the response holds is returned as
            ' Execute produced it.
            Return Execute(Of CalculateDeductibles.Request, CalculateDeductibles.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the deductible calculation.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginCalculateDeductibles(request As CalculateDeductibles.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginCalculateDeductibles

            ' Throws before any argument is read.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndCalculateDeductibles(e As IAsyncResult) As CalculateDeductibles.Response Implements IClaimsService.EndCalculateDeductibles

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function
#End Region

#Region " [ LoadChangedClaimsByDate ] "

        ''' <summary>
        ''' Returns Execute's response for a LoadChangedClaimsByDate request. Any date range it
        ''' carries is passed on exactly as the caller set it.
        ''' </summary>
        Public Function LoadChangedClaimsByDate(request As LoadChangedClaimsByDate.Request) As LoadChangedClaimsByDate.Response _
            Implements IClaimsService.LoadChangedClaimsByDate

            ' Passes "LoadChangedClaimsByDate". The request is forwarded as given, with no checks
            ' made here on its contents.
            Return Execute(Of LoadChangedClaimsByDate.Request, LoadChangedClaimsByDate.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member. It takes the same request type as the synchronous method above.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadChangedClaimsByDate(request As LoadChangedClaimsByDate.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginLoadChangedClaimsByDate

            ' Throws before the request is looked at.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadChangedClaimsByDate(e As IAsyncResult) As LoadChangedClaimsByDate.Response Implements IClaimsService.EndLoadChangedClaimsByDate

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function
#End Region

#Region " [ UpdateDeductibles ] "

        ''' <summary>
        ''' Sends the update under the name "UpdateDeductibles" and returns the response. Calling
        ''' CalculateDeductibles first is not required by anything in this class, because each
        ''' method forwards on its own.
        ''' </summary>
        Public Function UpdateDeductibles(request As UpdateDeductibles.Request) As UpdateDeductibles.Response _
            Implements IClaimsService.UpdateDeductibles

            ' Passes "UpdateDeductibles". It differs from CalculateDeductibles only in the name
            ' and message types passed to Execute.
            Return Execute(Of UpdateDeductibles.Request, UpdateDeductibles.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the deductible update.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginUpdateDeductibles(request As UpdateDeductibles.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginUpdateDeductibles

            ' Throws, so no update is sent on this path.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndUpdateDeductibles(e As IAsyncResult) As UpdateDeductibles.Response Implements IClaimsService.EndUpdateDeductibles

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function
#End Region

#Region " [ ValidateClaimClosure ] "
        ''' <summary>
        ''' Sends the closure check under the name "ValidateClaimClosure".
        ''' UpdateWorkflowTypeForClaimClosure does not call this method, and this class enforces no
        ''' order between the two.
        ''' </summary>
        Public Function ValidateClaimClosure(request As ValidateClaimClosure.Request) As ValidateClaimClosure.Response _
            Implements IClaimsService.ValidateClaimClosure

            ' Passes "ValidateClaimClosure". Any result of the check comes back in the response;
            ' this proxy does not inspect it.
            Return Execute(Of ValidateClaimClosure.Request, ValidateClaimClosure.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the closure check.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateClaimClosure(request As ValidateClaimClosure.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginValidateClaimClosure

            ' Throws before any check could be requested.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateClaimClosure(e As IAsyncResult) As ValidateClaimClosure.Response Implements IClaimsService.EndValidateClaimClosure

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function
#End Region

#Region " [ VerifyPolicy ] "

        ''' <summary>
        ''' Returns Execute's response for a VerifyPolicy request unchanged. Any verdict on the
        ''' policy comes only from that response.
        ''' </summary>
        Public Function VerifyPolicy(request As VerifyPolicy.Request) As VerifyPolicy.Response Implements IClaimsService.VerifyPolicy

            ' Passes "VerifyPolicy".
            Return Execute(Of VerifyPolicy.Request, VerifyPolicy.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden Begin member for the policy check.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginVerifyPolicy(request As VerifyPolicy.Request, callback As AsyncCallback,
                                          [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginVerifyPolicy

            ' Throws before the request is read.
            Throw New NotImplementedException

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndVerifyPolicy(e As IAsyncResult) As VerifyPolicy.Response Implements IClaimsService.EndVerifyPolicy

            ' Throws whatever e holds.
            Throw New NotImplementedException

        End Function

#End Region

#Region " LoadAdditionalPolicyholders "

        ''' <summary>
        ''' Returns the response to a LoadAdditionalPolicyholders request as Execute produced it.
        ''' </summary>
        Public Function LoadAdditionalPolicyholders(request As LoadAdditionalPolicyholders.Request) As LoadAdditionalPolicyholders.Response Implements IClaimsService.LoadAdditionalPolicyholders

            ' Passes "LoadAdditionalPolicyholders".
            Return Execute(Of LoadAdditionalPolicyholders.Request, LoadAdditionalPolicyholders.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' System.AsyncCallback and System.IAsyncResult are the same types that the other Begin
        ''' members name without the System prefix. The spelling changes nothing.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAdditionalPolicyholders(request As LoadAdditionalPolicyholders.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginLoadAdditionalPolicyholders

            ' Throws before any argument is used.
            Throw New NotImplementedException

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAdditionalPolicyholders(e As IAsyncResult) As LoadAdditionalPolicyholders.Response Implements IClaimsService.EndLoadAdditionalPolicyholders

            ' Throws whatever e holds.
            Throw New NotImplementedException

        End Function

#End Region

#Region " InquiryCatastrophes "

        ''' <summary>
        ''' Returns Execute's response for an InquiryCatastrophes request. Because nothing is cached
        ''' here, repeated inquiries each cost a full Execute call.
        ''' </summary>
        Public Function InquiryCatastrophes(request As InquiryCatastrophes.Request) As InquiryCatastrophes.Response Implements IClaimsService.InquiryCatastrophes

            ' Passes "InquiryCatastrophes".
            Return Execute(Of InquiryCatastrophes.Request, InquiryCatastrophes.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden Begin member, written with the same fully qualified System types as the
        ''' policyholder loader above.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginInquiryCatastrophes(request As InquiryCatastrophes.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements IClaimsService.BeginInquiryCatastrophes

            ' Throws before the request is read.
            Throw New NotImplementedException

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndInquiryCatastrophes(e As IAsyncResult) As InquiryCatastrophes.Response Implements IClaimsService.EndInquiryCatastrophes

            ' Throws whatever e holds.
            Throw New NotImplementedException

        End Function

#End Region

#Region " [ AssignClaimsToCatastrophes ] "

        ''' <summary>
        ''' Returns Execute's response for the catastrophe assignment. The request is not split or
        ''' reordered before it is sent.
        ''' </summary>
        Public Function AssignClaimsToCatastrophes(request As AssignClaimsToCatastrophes.Request) As AssignClaimsToCatastrophes.Response _
               Implements IClaimsService.AssignClaimsToCatastrophes

            ' Passes "AssignClaimsToCatastrophes". All assignments in the request go out in one
            ' call.
            Return Execute(Of AssignClaimsToCatastrophes.Request, AssignClaimsToCatastrophes.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden Begin member for the catastrophe assignment.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginAssignClaimsToCatastrophes(request As AssignClaimsToCatastrophes.Request, callback As AsyncCallback,
                                                        [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginAssignClaimsToCatastrophes

            ' Throws, so no assignment is sent through this member.
            Throw New NotImplementedException

        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndAssignClaimsToCatastrophes(e As IAsyncResult) As AssignClaimsToCatastrophes.Response Implements IClaimsService.EndAssignClaimsToCatastrophes

            ' Throws whatever e holds.
            Throw New NotImplementedException

        End Function

#End Region

#Region " [ LoadTransactionDeductibles ] "

        ''' <summary>
        ''' Returns Execute's response for a LoadTransactionDeductibles request. It shares the
        ''' deductible theme with CalculateDeductibles and UpdateDeductibles but does not call
        ''' either of them.
        ''' </summary>
        Public Function LoadTransactionDeductibles(request As LoadTransactionDeductibles.Request) As LoadTransactionDeductibles.Response _
            Implements IClaimsService.LoadTransactionDeductibles

            ' Passes "LoadTransactionDeductibles".
            Return Execute(Of LoadTransactionDeductibles.Request, LoadTransactionDeductibles.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadTransactionDeductibles(request As LoadTransactionDeductibles.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginLoadTransactionDeductibles

            ' Throws before the request is read.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadTransactionDeductibles(e As IAsyncResult) As LoadTransactionDeductibles.Response Implements IClaimsService.EndLoadTransactionDeductibles

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function

#End Region

#Region " [ GetUpdatedClaimNumber ] "

        ''' <summary>
        ''' Sends the request with the name "GetUpdatedClaimNumber" and returns the response as it
        ''' comes back. A caller that needs the number must read it from that response.
        ''' </summary>
        Public Function GetUpdatedClaimNumber(request As GetUpdatedClaimNumber.Request) As GetUpdatedClaimNumber.Response _
            Implements IClaimsService.GetUpdatedClaimNumber

            ' Passes "GetUpdatedClaimNumber". The number is produced by whatever sits behind
            ' Execute, never by this class.
            Return Execute(Of GetUpdatedClaimNumber.Request, GetUpdatedClaimNumber.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetUpdatedClaimNumber(request As GetUpdatedClaimNumber.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginGetUpdatedClaimNumber

            ' Throws, so no number is requested on this path.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetUpdatedClaimNumber(e As IAsyncResult) As GetUpdatedClaimNumber.Response Implements IClaimsService.EndGetUpdatedClaimNumber

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function

#End Region

#Region " [ LoadXactwareAssignment ] "

        ''' <summary>
        ''' Returns Execute's response for a LoadXactwareAssignment request. The load, save and
        ''' verify operations for this assignment are three separate Execute calls, and this class
        ''' does not chain them.
        ''' </summary>
        Public Function LoadXactwareAssignment(request As LoadXactwareAssignment.Request) As LoadXactwareAssignment.Response _
            Implements IClaimsService.LoadXactwareAssignment

            ' Passes "LoadXactwareAssignment".
            Return Execute(Of LoadXactwareAssignment.Request, LoadXactwareAssignment.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the assignment load.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadXactwareAssignment(request As LoadXactwareAssignment.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginLoadXactwareAssignment

            ' Throws before the request is read.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadXactwareAssignment(e As IAsyncResult) As LoadXactwareAssignment.Response Implements IClaimsService.EndLoadXactwareAssignment

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function

#End Region

#Region " [ SaveXactwareAssignment ] "

        ''' <summary>
        ''' Sends the save request with the name "SaveXactwareAssignment" and returns the response.
        ''' No load has to come first as far as this method is concerned.
        ''' </summary>
        Public Function SaveXactwareAssignment(request As SaveXactwareAssignment.Request) As SaveXactwareAssignment.Response _
            Implements IClaimsService.SaveXactwareAssignment

            ' Passes "SaveXactwareAssignment".
            Return Execute(Of SaveXactwareAssignment.Request, SaveXactwareAssignment.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden Begin member for the assignment save.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveXactwareAssignment(request As SaveXactwareAssignment.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginSaveXactwareAssignment

            ' Throws, so nothing is saved through this member.
            Throw New NotImplementedException
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveXactwareAssignment(e As IAsyncResult) As SaveXactwareAssignment.Response Implements IClaimsService.EndSaveXactwareAssignment

            ' Throws whatever e holds.
            Throw New NotImplementedException
        End Function

#End Region

#Region " [ VerifyXactwareAssignment ] "

        ''' <summary>
        ''' Sends the verification with the name "VerifyXactwareAssignment" and returns Execute's
        ''' response unchanged. The result of the check is reported only through that response.
        ''' </summary>
        Public Function VerifyXactwareAssignment(request As VerifyXactwareAssignment.Request) As VerifyXactwareAssignment.Response _
            Implements IClaimsService.VerifyXactwareAssignment

            ' Passes "VerifyXactwareAssignment".
            Return Execute(Of VerifyXactwareAssignment.Request, VerifyXactwareAssignment.Response)(request, Reflection.MethodInfo.GetCurrentMethod.Name)
        End Function

        ''' <summary>
        ''' Hidden from IntelliSense like the other Begin members. Callers need the synchronous
        ''' VerifyXactwareAssignment above to reach Execute.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginVerifyXactwareAssignment(request As VerifyXactwareAssignment.Request, callback As AsyncCallback,
                                                              [object] As [Object]) As IAsyncResult Implements IClaimsService.BeginVerifyXactwareAssignment

            ' Throws like the other Begin members, so no asynchronous path exists for this
            ' operation.
            Throw New NotImplementedException
        End Function

#End Region

    End Class

End Namespace
