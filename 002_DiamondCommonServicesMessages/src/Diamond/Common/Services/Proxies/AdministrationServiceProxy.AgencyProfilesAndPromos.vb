Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies

	Partial Public Class AdministrationServiceProxy
        Inherits ProxyBase
        Implements IAdministrationService

#Region "SaveRatingVersion"
        ''' <summary>
        ''' Each asynchronous Begin/End pair in this class exists only because
        ''' IAdministrationService declares it. Every one of them throws NotImplementedException
        ''' before doing any work, so no IAsyncResult is ever produced and the callback and state
        ''' object are never used. EditorBrowsableState.Never only hides the member from
        ''' IntelliSense in referencing projects; it stays public and callable.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Function BeginSaveRatingVersion(ByVal request As SaveRatingVersion.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveRatingVersion
			' The exception is raised at the Begin call itself, so no caller ever holds an
			' IAsyncResult from this class to pass to an End method.
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Any IAsyncResult passed in is ignored, Nothing included; this method always throws.
		''' </summary>
		<EditorBrowsableAttribute(EditorBrowsableState.Never)> _
		Public Function EndSaveRatingVersion(ByVal e As IAsyncResult) As SaveRatingVersion.Response Implements IAdministrationService.EndSaveRatingVersion
			' Because Throw ends the method, Visual Basic asks for no Return statement here. No
			' SaveRatingVersion.Response is ever constructed on this path, even though the
			' signature promises one.
			Throw New NotImplementedException()
		End Function

#End Region

#Region "ExportPayPlan"
        ''' <summary>
        ''' Synchronous operations hand the request to Execute from ProxyBase along with an
        ''' operation name. The type arguments fix the request and response types. Execute's result
        ''' is returned as is, and anything it throws reaches the caller directly, because there is
        ''' no Try block here.
        ''' </summary>
        Public Function ExportPayPlan(ByVal request As ExportPayPlan.Request) As ExportPayPlan.Response Implements IAdministrationService.ExportPayPlan
            ' GetCurrentMethod().Name gives this method's own name, here "ExportPayPlan". Renaming
            ' the method therefore changes the name Execute receives, while the Implements clause
            ' keeps the interface binding unchanged. The request is passed on as given, Nothing
            ' included, with no checking on this line.
            Return Execute(Of ExportPayPlan.Request, ExportPayPlan.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' The square brackets let the keyword Object be used as a parameter name; the parameter is
        ''' never read.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginExportPayPlan(ByVal request As ExportPayPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginExportPayPlan
            ' ExportPayPlan above is what calls Execute for this operation. This method does not
            ' fall back to it, so a request handed to the asynchronous start is dropped, and the
            ' caller gets only NotImplementedException.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' EditorBrowsable here and EditorBrowsableAttribute elsewhere name the same attribute
        ''' class, because Visual Basic lets the Attribute suffix be left off when an attribute is
        ''' applied. The two spellings in this class behave the same.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndExportPayPlan(ByVal e As IAsyncResult) As ExportPayPlan.Response Implements IAdministrationService.EndExportPayPlan
            ' The return type is the same ExportPayPlan.Response that the synchronous method
            ' yields, but the body throws before any such value could exist. The type exists here
            ' only to match the interface signature.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "LoadBillMethods"
        ''' <summary>
        ''' The operation name passed to Execute is "LoadBillMethods", read from the method name at
        ''' run time.
        ''' </summary>
        Public Function LoadBillMethods(ByVal request As LoadBillMethods.Request) As LoadBillMethods.Response Implements IAdministrationService.LoadBillMethods
            ' Inside the type argument list, LoadBillMethods resolves to the message type and not
            ' to this method of the same name, because only types are looked up in a type context.
            ' Both the request and the response types are written out explicitly.
            Return Execute(Of LoadBillMethods.Request, LoadBillMethods.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' This attribute line ends without the underscore continuation used in later regions.
        ''' Implicit line continuation after an attribute still attaches it to the declaration on
        ''' the next line.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadBillMethods(ByVal request As LoadBillMethods.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadBillMethods
            ' Starting LoadBillMethods asynchronously fails at once. A caller that waits for the
            ' callback instead of handling the exception would never be called back, because the
            ' callback is never invoked.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' Hiding affects only editor listings. Code typed against IAdministrationService still
        ''' compiles calls to the interface member that this method implements.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadBillMethods(ByVal e As IAsyncResult) As LoadBillMethods.Response Implements IAdministrationService.EndLoadBillMethods
            ' Since the Begin method never returns, no normal Begin/End sequence can reach this
            ' point. A direct call fails here on its own.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save Multiple Agency Book Transfer"
        ''' <summary>
        ''' A class Function with no access modifier is Public in Visual Basic, and parameters
        ''' without ByVal or ByRef are passed ByVal. This member therefore behaves the same as the
        ''' explicitly declared ones around it.
        ''' </summary>
        Function SaveMultipleAgencyBookTransfers(request As SaveMultipleAgencyBookTransfers.Request) As SaveMultipleAgencyBookTransfers.Response Implements IAdministrationService.SaveMultipleAgencyBookTransfers
            ' The request goes to Execute unchanged, with the operation name
            ' "SaveMultipleAgencyBookTransfers". The plural "Transfers" is part of that string,
            ' because it is part of the method name.
            Return Execute(Of SaveMultipleAgencyBookTransfers.Request, SaveMultipleAgencyBookTransfers.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        ''' <summary>
        ''' In the standard Begin/End asynchronous pattern, the final state argument would come back
        ''' through IAsyncResult.AsyncState. Here it is never stored, so the caller's object can
        ''' never be returned to it.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function BeginSaveMultipleAgencyBookTransfers(request As SaveMultipleAgencyBookTransfers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveMultipleAgencyBookTransfers
            ' The request passed here is dropped unprocessed. SaveMultipleAgencyBookTransfers
            ' above is what forwards it to Execute.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' In the Begin/End pattern an End method returns the operation's result once the work
        ''' completes. This one has no operation to complete and throws instead.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Function EndSaveMultipleAgencyBookTransfers(e As IAsyncResult) As SaveMultipleAgencyBookTransfers.Response Implements IAdministrationService.EndSaveMultipleAgencyBookTransfers
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save AgencyBookTransferPlan "
        ''' <summary>
        ''' Forwards the SaveAgencyBookTransferPlan request through Execute with no added logic.
        ''' Only the message types and the derived name set it apart from the surrounding
        ''' operations.
        ''' </summary>
        Public Function SaveAgencyBookTransferPlan(ByVal request As SaveAgencyBookTransferPlan.Request) As SaveAgencyBookTransferPlan.Response Implements IAdministrationService.SaveAgencyBookTransferPlan
            ' The type arguments bind this call to SaveAgencyBookTransferPlan's own Request and
            ' Response types, which are separate from the plural operation's message types.
            Return Execute(Of SaveAgencyBookTransferPlan.Request, SaveAgencyBookTransferPlan.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        ''' <summary>
        ''' The parameter order of request, AsyncCallback and then a state object follows the
        ''' standard Begin method shape. The matching End method takes only the IAsyncResult.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyBookTransferPlan(ByVal request As SaveAgencyBookTransferPlan.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveAgencyBookTransferPlan
            ' Starting this save asynchronously raises NotImplementedException before the request
            ' is read, so nothing is forwarded by this route.
            Throw New NotImplementedException()
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveAgencyBookTransferPlan(ByVal e As IAsyncResult) As SaveAgencyBookTransferPlan.Response Implements IAdministrationService.EndSaveAgencyBookTransferPlan
            ' End also throws in every case, so the asynchronous pair gives no partial result that
            ' a caller could recover.
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save AgencyBookTransferPlans"
        ''' <summary>
        ''' SaveAgencyBookTransferPlans and SaveAgencyBookTransferPlan above are separate operations
        ''' whose names differ only by the final s. The name passed to Execute comes from the method
        ''' name, so both methods must keep their exact spelling.
        ''' </summary>
        Public Function SaveAgencyBookTransferPlans(ByVal request As SaveAgencyBookTransferPlans.Request) As SaveAgencyBookTransferPlans.Response Implements IAdministrationService.SaveAgencyBookTransferPlans
            ' MethodBase.Name holds the bare member name. Execute therefore receives
            ' "SaveAgencyBookTransferPlans" with no class name, namespace or parameter list
            ' attached.
            Return Execute(Of SaveAgencyBookTransferPlans.Request, SaveAgencyBookTransferPlans.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyBookTransferPlans(ByVal request As SaveAgencyBookTransferPlans.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveAgencyBookTransferPlans
            ' Even a Nothing request ends in NotImplementedException and not a null-reference
            ' error, because request is never touched.
            Throw New NotImplementedException()
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveAgencyBookTransferPlans(ByVal e As IAsyncResult) As SaveAgencyBookTransferPlans.Response Implements IAdministrationService.EndSaveAgencyBookTransferPlans
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save AgencyBookTransferPolicies"
        ''' <summary>
        ''' Uses the same pass-through shape as the two plan operations. Only the message types and
        ''' the derived name "SaveAgencyBookTransferPolicies" differ.
        ''' </summary>
        Public Function SaveAgencyBookTransferPolicies(ByVal request As SaveAgencyBookTransferPolicies.Request) As SaveAgencyBookTransferPolicies.Response Implements IAdministrationService.SaveAgencyBookTransferPolicies
            ' GetCurrentMethod is evaluated on every call. The operation name is found by a
            ' reflection lookup each time, not fixed when the code is compiled.
            Return Execute(Of SaveAgencyBookTransferPolicies.Request, SaveAgencyBookTransferPolicies.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveAgencyBookTransferPolicies(ByVal request As SaveAgencyBookTransferPolicies.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveAgencyBookTransferPolicies
            ' The policies request is never inspected on this path, and NotImplementedException is
            ' the only outcome.
            Throw New NotImplementedException()
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveAgencyBookTransferPolicies(ByVal e As IAsyncResult) As SaveAgencyBookTransferPolicies.Response Implements IAdministrationService.EndSaveAgencyBookTransferPolicies
            Throw New NotImplementedException()
        End Function
#End Region

        ''' <summary>
        ''' This operation passes a string literal instead of using GetCurrentMethod, so the name
        ''' sent to Execute stays "LoadTransactionReasonViewableByUserCategory" even if the method
        ''' is renamed. Changing the operation name means editing the literal by hand.
        ''' </summary>
        Public Function LoadTransactionReasonViewableByUserCategory(ByVal request As LoadTransactionReasonViewableByUserCategory.Request) As LoadTransactionReasonViewableByUserCategory.Response Implements IAdministrationService.LoadTransactionReasonViewableByUserCategory
            ' A misspelling in this literal would still compile, because the string is only
            ' examined when Execute uses it. At present it matches the method name character for
            ' character.
            Return Execute(Of LoadTransactionReasonViewableByUserCategory.Request, LoadTransactionReasonViewableByUserCategory.Response)(request, "LoadTransactionReasonViewableByUserCategory")
        End Function
#Region "Sub Line Lob coverage code program type link"
        ''' <summary>
        ''' The method name is singular but it implements the plural interface member
        ''' LoadSubLineLobCoverageCodeProgramTypeLinks; Visual Basic allows this through the
        ''' Implements clause. Calls through the interface use the plural name, and calls on the
        ''' class use the singular one.
        ''' </summary>
        Public Function LoadSubLineLobCoverageCodeProgramTypeLink(request As LoadSubLineLobCoverageCodeProgramTypeLinks.Request) As LoadSubLineLobCoverageCodeProgramTypeLinks.Response Implements IAdministrationService.LoadSubLineLobCoverageCodeProgramTypeLinks
            ' The literal is the singular class method name, not the plural interface member name.
            ' Renaming either one leaves this string unchanged.
            Return Execute(Of LoadSubLineLobCoverageCodeProgramTypeLinks.Request, LoadSubLineLobCoverageCodeProgramTypeLinks.Response)(request, "LoadSubLineLobCoverageCodeProgramTypeLink")
        End Function

        ''' <summary>
        ''' This Begin/End pair uses the same singular-to-plural mapping as the synchronous method
        ''' above.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
        Public Function BeginLoadSubLineLobCoverageCodeProgramTypeLink(request As LoadSubLineLobCoverageCodeProgramTypeLinks.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadSubLineLobCoverageCodeProgramTypeLinks
            ' Calls through IAdministrationService to
            ' BeginLoadSubLineLobCoverageCodeProgramTypeLinks land in this method and get
            ' NotImplementedException straight away.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' The trailing underscore is the explicit line continuation that attaches this attribute
        ''' to the End declaration below it.
        ''' </summary>
        <EditorBrowsableAttribute(EditorBrowsableState.Never)> _
        Public Function EndLoadSubLineLobCoverageCodeProgramTypeLink(e As IAsyncResult) As LoadSubLineLobCoverageCodeProgramTypeLinks.Response Implements IAdministrationService.EndLoadSubLineLobCoverageCodeProgramTypeLinks
            ' Likewise, EndLoadSubLineLobCoverageCodeProgramTypeLinks on the interface maps to
            ' this singular-named method, which always throws.
            Throw New NotImplementedException()
        End Function

        ''' <summary>
        ''' From here to the end of this region, each operation name is a literal that matches its
        ''' method name exactly. It is fixed in the source and not read at run time.
        ''' </summary>
        Public Function LoadForAddSubLineLobCoverageCodeProgramTypeLink(request As LoadForAddSubLineLobCoverageCodeProgramTypeLink.Request) As LoadForAddSubLineLobCoverageCodeProgramTypeLink.Response Implements IAdministrationService.LoadForAddSubLineLobCoverageCodeProgramTypeLink
            ' Unlike the pair above, the interface member here is singular as well. The class
            ' method name, the interface member name and the literal all agree.
            Return Execute(Of LoadForAddSubLineLobCoverageCodeProgramTypeLink.Request, LoadForAddSubLineLobCoverageCodeProgramTypeLink.Response)(request, "LoadForAddSubLineLobCoverageCodeProgramTypeLink")
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadForAddSubLineLobCoverageCodeProgramTypeLink(request As LoadForAddSubLineLobCoverageCodeProgramTypeLink.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadForAddSubLineLobCoverageCodeProgramTypeLink
            ' No load-for-add work begins here, because the exception is raised before the request
            ' or the callback is read.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadForAddSubLineLobCoverageCodeProgramTypeLink(e As IAsyncResult) As LoadForAddSubLineLobCoverageCodeProgramTypeLink.Response Implements IAdministrationService.EndLoadForAddSubLineLobCoverageCodeProgramTypeLink
            Throw New NotImplementedException()
        End Function


        ''' <summary>
        ''' Pairs by name with the load-for-add operation above and is forwarded through Execute the
        ''' same way, with no checks of its own.
        ''' </summary>
        Public Function SaveSubLineLobCoverageCodeProgramTypeLink(request As SaveSubLineLobCoverageCodeProgramTypeLink.Request) As SaveSubLineLobCoverageCodeProgramTypeLink.Response Implements IAdministrationService.SaveSubLineLobCoverageCodeProgramTypeLink
            Return Execute(Of SaveSubLineLobCoverageCodeProgramTypeLink.Request, SaveSubLineLobCoverageCodeProgramTypeLink.Response)(request, "SaveSubLineLobCoverageCodeProgramTypeLink")
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function BeginSaveSubLineLobCoverageCodeProgramTypeLink(request As SaveSubLineLobCoverageCodeProgramTypeLink.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveSubLineLobCoverageCodeProgramTypeLink
            ' The save request passed here is discarded. SaveSubLineLobCoverageCodeProgramTypeLink
            ' above is what forwards it.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsableAttribute(EditorBrowsableState.Never)>
        Public Function EndSaveSubLineLobCoverageCodeProgramTypeLink(e As IAsyncResult) As SaveSubLineLobCoverageCodeProgramTypeLink.Response Implements IAdministrationService.EndSaveSubLineLobCoverageCodeProgramTypeLink
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Agency Secondary Underwriter"
        ''' <summary>
        ''' Load, Save and Delete for the agency secondary underwriter are three separate
        ''' operations, each named at run time after its own method.
        ''' </summary>
        Public Function LoadAgencySecondaryUnderwriter(ByVal request As LoadAgencySecondaryUnderwriter.Request) As LoadAgencySecondaryUnderwriter.Response Implements IAdministrationService.LoadAgencySecondaryUnderwriter
            ' The #Region directives around these methods only fold lines in the editor. They have
            ' no effect on the compiled class or on the names sent to Execute.
            Return Execute(Of LoadAgencySecondaryUnderwriter.Request, LoadAgencySecondaryUnderwriter.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadAgencySecondaryUnderwriter(ByVal request As LoadAgencySecondaryUnderwriter.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAgencySecondaryUnderwriter
            ' Loading the secondary underwriter asynchronously is not available; the only outcome
            ' is NotImplementedException.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadAgencySecondaryUnderwriter(ByVal e As IAsyncResult) As LoadAgencySecondaryUnderwriter.Response Implements IAdministrationService.EndLoadAgencySecondaryUnderwriter
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save Agency Secondary Underwriter"
        ''' <summary>
        ''' The type arguments fix SaveAgencySecondaryUnderwriter's own Request and Response types.
        ''' Passing a Load or Delete request here would not match the parameter type.
        ''' </summary>
        Public Function SaveAgencySecondaryUnderwriter(ByVal request As SaveAgencySecondaryUnderwriter.Request) As SaveAgencySecondaryUnderwriter.Response Implements IAdministrationService.SaveAgencySecondaryUnderwriter
            Return Execute(Of SaveAgencySecondaryUnderwriter.Request, SaveAgencySecondaryUnderwriter.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSaveAgencySecondaryUnderwriter(ByVal request As SaveAgencySecondaryUnderwriter.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveAgencySecondaryUnderwriter
            ' The save request is not forwarded on this path. The synchronous
            ' SaveAgencySecondaryUnderwriter is what reaches Execute.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSaveAgencySecondaryUnderwriter(ByVal e As IAsyncResult) As SaveAgencySecondaryUnderwriter.Response Implements IAdministrationService.EndSaveAgencySecondaryUnderwriter
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Delete Agency Secondary Underwriter"
        ''' <summary>
        ''' Delete uses the same Execute call as Load and Save. The proxy adds no confirmation or
        ''' existence check before passing the request on.
        ''' </summary>
        Public Function DeleteAgencySecondaryUnderwriter(ByVal request As DeleteAgencySecondaryUnderwriter.Request) As DeleteAgencySecondaryUnderwriter.Response Implements IAdministrationService.DeleteAgencySecondaryUnderwriter
            ' Execute receives "DeleteAgencySecondaryUnderwriter", and its response goes straight
            ' back to the caller with no success check in the proxy.
            Return Execute(Of DeleteAgencySecondaryUnderwriter.Request, DeleteAgencySecondaryUnderwriter.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginDeleteAgencySecondaryUnderwriter(ByVal request As DeleteAgencySecondaryUnderwriter.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteAgencySecondaryUnderwriter
            ' An asynchronous delete throws before anything is sent, so this call has no effect
            ' beyond the exception.
            Throw New NotImplementedException()
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndDeleteAgencySecondaryUnderwriter(ByVal e As IAsyncResult) As DeleteAgencySecondaryUnderwriter.Response Implements IAdministrationService.EndDeleteAgencySecondaryUnderwriter
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Agency Profile"
        ''' <summary>
        ''' LoadAgencyProfile, SaveAgencyProfile and DeleteAgencyProfile use the same Execute
        ''' pass-through. Each sends its own method name, read at run time.
        ''' </summary>
        Public Function LoadAgencyProfile(ByVal request As LoadAgencyProfile.Request) As LoadAgencyProfile.Response Implements IAdministrationService.LoadAgencyProfile
            Return Execute(Of LoadAgencyProfile.Request, LoadAgencyProfile.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadAgencyProfile(ByVal request As LoadAgencyProfile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAgencyProfile
            ' Loading a profile asynchronously raises NotImplementedException immediately, and any
            ' callback supplied with this call never runs.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadAgencyProfile(ByVal e As IAsyncResult) As LoadAgencyProfile.Response Implements IAdministrationService.EndLoadAgencyProfile
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save Agency Profile"
        Public Function SaveAgencyProfile(ByVal request As SaveAgencyProfile.Request) As SaveAgencyProfile.Response Implements IAdministrationService.SaveAgencyProfile
            ' For this call Execute receives "SaveAgencyProfile" together with the caller's
            ' request, exactly as given.
            Return Execute(Of SaveAgencyProfile.Request, SaveAgencyProfile.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSaveAgencyProfile(ByVal request As SaveAgencyProfile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveAgencyProfile
            ' The request is never read on this path. SaveAgencyProfile above is the route that
            ' forwards it.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSaveAgencyProfile(ByVal e As IAsyncResult) As SaveAgencyProfile.Response Implements IAdministrationService.EndSaveAgencyProfile
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Delete Agency Profile"
        Public Function DeleteAgencyProfile(ByVal request As DeleteAgencyProfile.Request) As DeleteAgencyProfile.Response Implements IAdministrationService.DeleteAgencyProfile
            ' DeleteAgencyProfile.Response is whatever Execute returns for "DeleteAgencyProfile".
            ' The proxy does not examine it before returning it.
            Return Execute(Of DeleteAgencyProfile.Request, DeleteAgencyProfile.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginDeleteAgencyProfile(ByVal request As DeleteAgencyProfile.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteAgencyProfile
            ' An asynchronous delete of a profile sends nothing and throws at once.
            Throw New NotImplementedException()
        End Function
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndDeleteAgencyProfile(ByVal e As IAsyncResult) As DeleteAgencyProfile.Response Implements IAdministrationService.EndDeleteAgencyProfile
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save Agency Default Fee"
        ''' <summary>
        ''' The request and the name "SaveAgencyDefaultFee" go to Execute, and Execute's
        ''' SaveAgencyDefaultFee.Response comes back to the caller.
        ''' </summary>
        Public Function SaveAgencyDefaultFee(ByVal request As SaveAgencyDefaultFee.Request) As SaveAgencyDefaultFee.Response Implements IAdministrationService.SaveAgencyDefaultFee
            Return Execute(Of SaveAgencyDefaultFee.Request, SaveAgencyDefaultFee.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSaveAgencyDefaultFee(ByVal request As SaveAgencyDefaultFee.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveAgencyDefaultFee
            ' The fee request passed here is dropped. Only the synchronous method forwards it.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSaveAgencyDefaultFee(ByVal e As IAsyncResult) As SaveAgencyDefaultFee.Response Implements IAdministrationService.EndSaveAgencyDefaultFee
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Policy Promo Type"
        ''' <summary>
        ''' LoadPolicyPromoTypes is plural while SavePolicyPromoType is singular; each name reaches
        ''' Execute exactly as the method is spelled.
        ''' </summary>
        Public Function LoadPolicyPromoTypes(ByVal request As LoadPolicyPromoTypes.Request) As LoadPolicyPromoTypes.Response Implements IAdministrationService.LoadPolicyPromoTypes
            ' Execute receives "LoadPolicyPromoTypes" with its plural ending; a request built for
            ' the singular save operation has a different type and would not match this parameter.
            Return Execute(Of LoadPolicyPromoTypes.Request, LoadPolicyPromoTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadPolicyPromoTypes(ByVal request As LoadPolicyPromoTypes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadPolicyPromoTypes
            ' No promo type lookup is started, because the exception comes first.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadPolicyPromoTypes(ByVal e As IAsyncResult) As LoadPolicyPromoTypes.Response Implements IAdministrationService.EndLoadPolicyPromoTypes
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save Policy Promo Type"
        Public Function SavePolicyPromoType(ByVal request As SavePolicyPromoType.Request) As SavePolicyPromoType.Response Implements IAdministrationService.SavePolicyPromoType
            ' The singular name "SavePolicyPromoType" is what Execute receives for this save.
            Return Execute(Of SavePolicyPromoType.Request, SavePolicyPromoType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSavePolicyPromoType(ByVal request As SavePolicyPromoType.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSavePolicyPromoType
            ' Saving a promo type asynchronously is not available, and the request is discarded
            ' along with the exception.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSavePolicyPromoType(ByVal e As IAsyncResult) As SavePolicyPromoType.Response Implements IAdministrationService.EndSavePolicyPromoType
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Policy Promo Config"
        ''' <summary>
        ''' Load and save for the promo configuration each use a run-time method name. Execute gets
        ''' "LoadPolicyPromoConfig" here and "SavePolicyPromoConfig" in the next region.
        ''' </summary>
        Public Function LoadPolicyPromoConfig(ByVal request As LoadPolicyPromoConfig.Request) As LoadPolicyPromoConfig.Response Implements IAdministrationService.LoadPolicyPromoConfig
            Return Execute(Of LoadPolicyPromoConfig.Request, LoadPolicyPromoConfig.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadPolicyPromoConfig(ByVal request As LoadPolicyPromoConfig.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadPolicyPromoConfig
            ' The configuration request never leaves this method.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadPolicyPromoConfig(ByVal e As IAsyncResult) As LoadPolicyPromoConfig.Response Implements IAdministrationService.EndLoadPolicyPromoConfig
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save Policy Promo Config"
        Public Function SavePolicyPromoConfig(ByVal request As SavePolicyPromoConfig.Request) As SavePolicyPromoConfig.Response Implements IAdministrationService.SavePolicyPromoConfig
            ' The request is forwarded unchanged under the name "SavePolicyPromoConfig", and
            ' Execute's response is returned as the result.
            Return Execute(Of SavePolicyPromoConfig.Request, SavePolicyPromoConfig.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSavePolicyPromoConfig(ByVal request As SavePolicyPromoConfig.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSavePolicyPromoConfig
            ' SavePolicyPromoConfig above is the route that forwards this request; here it is
            ' dropped.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSavePolicyPromoConfig(ByVal e As IAsyncResult) As SavePolicyPromoConfig.Response Implements IAdministrationService.EndSavePolicyPromoConfig
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Policy Promo Categories Static"
        ''' <summary>
        ''' The load name uses Categories and the save name uses Category; both are taken as spelled
        ''' from the method names.
        ''' </summary>
        Public Function LoadPolicyPromoCategoriesStatic(ByVal request As LoadPolicyPromoCategoriesStatic.Request) As LoadPolicyPromoCategoriesStatic.Response Implements IAdministrationService.LoadPolicyPromoCategoriesStatic
            ' For this call Execute receives "LoadPolicyPromoCategoriesStatic", including the
            ' trailing "Static".
            Return Execute(Of LoadPolicyPromoCategoriesStatic.Request, LoadPolicyPromoCategoriesStatic.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginLoadPolicyPromoCategoriesStatic(ByVal request As LoadPolicyPromoCategoriesStatic.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadPolicyPromoCategoriesStatic
            ' Asynchronous loading of the static categories throws before the request is read.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndLoadPolicyPromoCategoriesStatic(ByVal e As IAsyncResult) As LoadPolicyPromoCategoriesStatic.Response Implements IAdministrationService.EndLoadPolicyPromoCategoriesStatic
            Throw New NotImplementedException()
        End Function
#End Region

#Region "Save Policy Promo Category Static"
        Public Function SavePolicyPromoCategoryStatic(ByVal request As SavePolicyPromoCategoryStatic.Request) As SavePolicyPromoCategoryStatic.Response Implements IAdministrationService.SavePolicyPromoCategoryStatic
            ' The save name sent is "SavePolicyPromoCategoryStatic", with the singular "Category".
            ' It cannot be produced by taking the load name and replacing "Load" with "Save".
            Return Execute(Of SavePolicyPromoCategoryStatic.Request, SavePolicyPromoCategoryStatic.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginSavePolicyPromoCategoryStatic(ByVal request As SavePolicyPromoCategoryStatic.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSavePolicyPromoCategoryStatic
            ' As with the other asynchronous starts, the static-category save request is not
            ' forwarded, and the callback is never invoked.
            Throw New NotImplementedException()
        End Function

        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndSavePolicyPromoCategoryStatic(ByVal e As IAsyncResult) As SavePolicyPromoCategoryStatic.Response Implements IAdministrationService.EndSavePolicyPromoCategoryStatic
            Throw New NotImplementedException()
        End Function
#End Region

	End Class

End Namespace
