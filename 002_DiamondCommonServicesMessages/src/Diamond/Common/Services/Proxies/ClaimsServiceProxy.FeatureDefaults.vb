' Forwards every claims operation in this part of the IClaimsService implementation to the Execute
' helper inherited from ProxyBase. Each synchronous method passes its request through unchanged,
' along with its own name read at run time from MethodBase.GetCurrentMethod. It returns the typed
' response that Execute gives back. Each Begin/End pair exists only to satisfy the interface's
' asynchronous members: every one throws NotImplementedException and is hidden from editor
' completion, so only the synchronous calls do any work. No fields or shared state are kept here,
' and the calls need no particular order.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Proxies
    Partial Public Class ClaimsServiceProxy
        Inherits ProxyBase
        Implements Interfaces.IClaimsService

#Region " Claims Service "

#Region " SaveClaimPayeeChangeReason "

        ''' <summary>
        ''' Execute receives the request together with the string "SaveClaimPayeeChangeReason" read
        ''' from this method's own name. The generic arguments fix which request and response
        ''' message classes are used. The response is returned exactly as Execute produces it.
        ''' Nothing is checked here, so a null request reaches Execute as it is.
        ''' </summary>
        Public Function SaveClaimPayeeChangeReason(ByVal request As ClaimsService.SaveClaimPayeeChangeReason.Request) As ClaimsService.SaveClaimPayeeChangeReason.Response Implements Interfaces.IClaimsService.SaveClaimPayeeChangeReason
            ' The operation name is looked up by reflection rather than written as a literal.
            ' Renaming this method therefore silently changes the string Execute receives, with no
            ' compile error to flag it.
            Return Execute(Of ClaimsService.SaveClaimPayeeChangeReason.Request, ClaimsService.SaveClaimPayeeChangeReason.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveClaimPayeeChangeReason "

        ''' <summary>
        ''' EditorBrowsable(Never) only hides this member from editor completion. It stays public
        ''' and callable, and exists so the class satisfies the Begin member that IClaimsService
        ''' declares.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimPayeeChangeReason(ByVal request As ClaimsService.SaveClaimPayeeChangeReason.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveClaimPayeeChangeReason
            ' Throws on every call before the callback or the state object is used. No
            ' IAsyncResult is ever produced and the callback never runs, so callers get results
            ' only from the synchronous SaveClaimPayeeChangeReason.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndSaveClaimPayeeChangeReason "

        ''' <summary>
        ''' Hidden from completion like its Begin counterpart. Because that counterpart never
        ''' returns an IAsyncResult, there is no valid way to pair the two calls.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimPayeeChangeReason(ByVal e As System.IAsyncResult) As ClaimsService.SaveClaimPayeeChangeReason.Response Implements Interfaces.IClaimsService.EndSaveClaimPayeeChangeReason
            ' Throws whatever IAsyncResult is passed, including null; the argument is never
            ' examined.
            Throw New NotImplementedException
        End Function

#End Region

#Region " InitializeInitialReserveSetup "

        ''' <summary>
        ''' Execute receives "InitializeInitialReserveSetup" and the InitializeInitialReserveSetup
        ''' request and response types. The response it builds is handed straight back to the caller
        ''' with no further handling.
        ''' </summary>
        Public Function InitializeInitialReserveSetup(ByVal request As ClaimsService.InitializeInitialReserveSetup.Request) As ClaimsService.InitializeInitialReserveSetup.Response Implements Interfaces.IClaimsService.InitializeInitialReserveSetup
            Return Execute(Of ClaimsService.InitializeInitialReserveSetup.Request, ClaimsService.InitializeInitialReserveSetup.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginInitializeInitialReserveSetup "

        ''' <summary>
        ''' Declared only to fill the interface's asynchronous slot for
        ''' InitializeInitialReserveSetup. It is hidden from completion, and the synchronous method
        ''' is the only working path.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginInitializeInitialReserveSetup(ByVal request As ClaimsService.InitializeInitialReserveSetup.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginInitializeInitialReserveSetup
            ' Always throws, so the callback and state arguments are ignored and no asynchronous
            ' work starts.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndInitializeInitialReserveSetup "

        ''' <summary>
        ''' Unreachable through a real Begin call, since BeginInitializeInitialReserveSetup throws
        ''' before returning a result object.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndInitializeInitialReserveSetup(ByVal e As System.IAsyncResult) As ClaimsService.InitializeInitialReserveSetup.Response Implements Interfaces.IClaimsService.EndInitializeInitialReserveSetup
            Throw New NotImplementedException
        End Function

#End Region

#Region " GetClaimNumberData "

        ''' <summary>
        ''' Passes the request on with the operation name "GetClaimNumberData". The caller receives
        ''' the GetClaimNumberData response typed by the second generic argument, with no conversion
        ''' or checking in between.
        ''' </summary>
        Public Function GetClaimNumberData(ByVal request As ClaimsService.GetClaimNumberData.Request) As ClaimsService.GetClaimNumberData.Response Implements Interfaces.IClaimsService.GetClaimNumberData
            Return Execute(Of ClaimsService.GetClaimNumberData.Request, ClaimsService.GetClaimNumberData.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginGetClaimNumberData "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetClaimNumberData(ByVal request As ClaimsService.GetClaimNumberData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginGetClaimNumberData
            ' Throws NotImplementedException on every call; use GetClaimNumberData instead.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndGetClaimNumberData "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetClaimNumberData(ByVal e As System.IAsyncResult) As ClaimsService.GetClaimNumberData.Response Implements Interfaces.IClaimsService.EndGetClaimNumberData
            ' Throws regardless of the IAsyncResult supplied, matching BeginGetClaimNumberData,
            ' which never supplies one.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadAllFeatureDefaults "

        ''' <summary>
        ''' Execute receives "LoadAllFeatureDefaults" and the LoadAllFeatureDefaults message
        ''' classes. Whatever response it returns is passed back untouched, so any filtering or
        ''' ordering of the loaded defaults comes from Execute and beyond, not from this method.
        ''' </summary>
        Public Function LoadAllFeatureDefaults(ByVal request As ClaimsService.LoadAllFeatureDefaults.Request) As ClaimsService.LoadAllFeatureDefaults.Response Implements Interfaces.IClaimsService.LoadAllFeatureDefaults
            Return Execute(Of ClaimsService.LoadAllFeatureDefaults.Request, ClaimsService.LoadAllFeatureDefaults.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region "BeginLoadAllFeatureDefaults"

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadAllFeatureDefaults(ByVal request As ClaimsService.LoadAllFeatureDefaults.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadAllFeatureDefaults
            ' Always throws; the asynchronous form of LoadAllFeatureDefaults has no working path
            ' in this class.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadAllFeatureDefaults "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadAllFeatureDefaults(ByVal e As System.IAsyncResult) As ClaimsService.LoadAllFeatureDefaults.Response Implements Interfaces.IClaimsService.EndLoadAllFeatureDefaults
            ' Throws without reading its argument.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadCompanyStateLOBs "

        ''' <summary>
        ''' Forwards to Execute under the name "LoadCompanyStateLOBs", with the trailing "s" taken
        ''' exactly from the method name. A change in the method's spelling or casing alters the
        ''' operation string passed on.
        ''' </summary>
        Public Function LoadCompanyStateLOBs(ByVal request As ClaimsService.LoadCompanyStateLOBs.Request) As ClaimsService.LoadCompanyStateLOBs.Response Implements Interfaces.IClaimsService.LoadCompanyStateLOBs
            Return Execute(Of ClaimsService.LoadCompanyStateLOBs.Request, ClaimsService.LoadCompanyStateLOBs.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadCompanyStateLOBs "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadCompanyStateLOBs(ByVal request As ClaimsService.LoadCompanyStateLOBs.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadCompanyStateLOBs
            ' Throws on every call; callback and state are never stored or invoked.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadCompanyStateLOBs "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadCompanyStateLOBs(ByVal e As System.IAsyncResult) As ClaimsService.LoadCompanyStateLOBs.Response Implements Interfaces.IClaimsService.EndLoadCompanyStateLOBs
            ' Throws for any input, null included.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadClaimCoveragesForFeatureDefault "

        ''' <summary>
        ''' Execute receives "LoadClaimCoveragesForFeatureDefault" and the matching request and
        ''' response classes. The response comes back unchanged.
        ''' </summary>
        Public Function LoadClaimCoveragesForFeatureDefault(ByVal request As ClaimsService.LoadClaimCoveragesForFeatureDefault.Request) As ClaimsService.LoadClaimCoveragesForFeatureDefault.Response Implements Interfaces.IClaimsService.LoadClaimCoveragesForFeatureDefault
            Return Execute(Of ClaimsService.LoadClaimCoveragesForFeatureDefault.Request, ClaimsService.LoadClaimCoveragesForFeatureDefault.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadClaimCoveragesForFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimCoveragesForFeatureDefault(ByVal request As ClaimsService.LoadClaimCoveragesForFeatureDefault.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimCoveragesForFeatureDefault
            ' Throws NotImplementedException before doing anything else; only the synchronous
            ' LoadClaimCoveragesForFeatureDefault returns data.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadClaimCoveragesForFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimCoveragesForFeatureDefault(ByVal e As System.IAsyncResult) As ClaimsService.LoadClaimCoveragesForFeatureDefault.Response Implements Interfaces.IClaimsService.EndLoadClaimCoveragesForFeatureDefault
            ' Has no usable IAsyncResult to receive, because the Begin member always throws.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadClaimsubCoveragesForFeatureDefault "

        ''' <summary>
        ''' The method name uses a capital S, while the message namespace is spelled
        ''' LoadClaimsubCoveragesForFeatureDefault with a lowercase s. Visual Basic resolves
        ''' identifiers without regard to case, so both spellings compile to the same message
        ''' classes. The operation string comes from the method, though, so Execute receives
        ''' "LoadClaimSubCoveragesForFeatureDefault", not the namespace's spelling.
        ''' </summary>
        Public Function LoadClaimSubCoveragesForFeatureDefault(ByVal request As ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Request) As ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Response Implements Interfaces.IClaimsService.LoadClaimSubCoveragesForFeatureDefault
            ' The type arguments keep the lowercase spelling of the namespace. This changes
            ' nothing at compile time, and the name handed to Execute still follows the method
            ' declaration.
            Return Execute(Of ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Request, ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadClaimSubCoveragesForFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimSubCoveragesForFeatureDefault(ByVal request As ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimSubCoveragesForFeatureDefault
            ' Throws on every call; the sub-coverage lookup is reachable only synchronously.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadClaimSubCoveragesForFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimSubCoveragesForFeatureDefault(ByVal e As System.IAsyncResult) As ClaimsService.LoadClaimsubCoveragesForFeatureDefault.Response Implements Interfaces.IClaimsService.EndLoadClaimSubCoveragesForFeatureDefault
            ' Throws without examining its argument.
            Throw New NotImplementedException
        End Function

#End Region

#Region " SaveFeatureDefault "

        ''' <summary>
        ''' Passes the save request through under the name "SaveFeatureDefault" and returns the
        ''' typed response. No copy of the request is made here, so the caller's object is what
        ''' Execute receives.
        ''' </summary>
        Public Function SaveFeatureDefault(ByVal request As ClaimsService.SaveFeatureDefault.Request) As ClaimsService.SaveFeatureDefault.Response Implements Interfaces.IClaimsService.SaveFeatureDefault
            Return Execute(Of ClaimsService.SaveFeatureDefault.Request, ClaimsService.SaveFeatureDefault.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveFeatureDefault(ByVal request As ClaimsService.SaveFeatureDefault.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveFeatureDefault
            ' Throws unconditionally, so no save is started by this member.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndSaveFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveFeatureDefault(ByVal e As System.IAsyncResult) As ClaimsService.SaveFeatureDefault.Response Implements Interfaces.IClaimsService.EndSaveFeatureDefault
            ' Throws for any IAsyncResult, since none can come from BeginSaveFeatureDefault.
            Throw New NotImplementedException
        End Function

#End Region

#Region " DeleteFeatureDefault "

        ''' <summary>
        ''' Execute receives "DeleteFeatureDefault". The method adds no confirmation or guard of its
        ''' own: a delete request goes to Execute exactly as built by the caller.
        ''' </summary>
        Public Function DeleteFeatureDefault(ByVal request As ClaimsService.DeleteFeatureDefault.Request) As ClaimsService.DeleteFeatureDefault.Response Implements Interfaces.IClaimsService.DeleteFeatureDefault
            Return Execute(Of ClaimsService.DeleteFeatureDefault.Request, ClaimsService.DeleteFeatureDefault.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginDeleteFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginDeleteFeatureDefault(ByVal request As ClaimsService.DeleteFeatureDefault.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginDeleteFeatureDefault
            ' Throws before any deletion could start; callback and state are ignored.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndDeleteFeatureDefault "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndDeleteFeatureDefault(ByVal e As System.IAsyncResult) As ClaimsService.DeleteFeatureDefault.Response Implements Interfaces.IClaimsService.EndDeleteFeatureDefault
            ' Throws whatever is passed.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadClaimExposure "


        ' 632665
        Public Function LoadClaimExposure(ByVal request As ClaimsService.LoadClaimExposure.Request) As ClaimsService.LoadClaimExposure.Response Implements Interfaces.IClaimsService.LoadClaimExposure
            ' Operation name passed to Execute is "LoadClaimExposure", taken from this method by
            ' reflection. The LoadClaimExposure response is returned as received.
            Return Execute(Of ClaimsService.LoadClaimExposure.Request, ClaimsService.LoadClaimExposure.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadClaimExposure "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimExposure(ByVal request As ClaimsService.LoadClaimExposure.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimExposure
            ' Throws on every call; LoadClaimExposure is the working entry point.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadClaimExposure "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimExposure(ByVal e As System.IAsyncResult) As ClaimsService.LoadClaimExposure.Response Implements Interfaces.IClaimsService.EndLoadClaimExposure
            ' Throws regardless of input.
            Throw New NotImplementedException
        End Function

#End Region

#Region " SaveClaimExposure "


        ' 632665
        Public Function SaveClaimExposure(ByVal request As ClaimsService.SaveClaimExposure.Request) As ClaimsService.SaveClaimExposure.Response Implements Interfaces.IClaimsService.SaveClaimExposure
            ' Execute receives "SaveClaimExposure" along with the caller's request object itself.
            ' The response is returned as is, with nothing here saving or changing state.
            Return Execute(Of ClaimsService.SaveClaimExposure.Request, ClaimsService.SaveClaimExposure.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginSaveClaimExposure "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginSaveClaimExposure(ByVal request As ClaimsService.SaveClaimExposure.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginSaveClaimExposure
            ' Always throws; no asynchronous save is ever started.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndSaveClaimExposure "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndSaveClaimExposure(ByVal e As System.IAsyncResult) As ClaimsService.SaveClaimExposure.Response Implements Interfaces.IClaimsService.EndSaveClaimExposure
            ' Throws; there is no Begin result it could complete.
            Throw New NotImplementedException
        End Function

#End Region

#Region " UpdatePayeeSubType "

        ''' <summary>
        ''' Forwards under the name "UpdatePayeeSubType" and returns the typed UpdatePayeeSubType
        ''' response without inspecting it.
        ''' </summary>
        Public Function UpdatePayeeSubType(ByVal request As ClaimsService.UpdatePayeeSubType.Request) As ClaimsService.UpdatePayeeSubType.Response Implements Interfaces.IClaimsService.UpdatePayeeSubType
            Return Execute(Of ClaimsService.UpdatePayeeSubType.Request, ClaimsService.UpdatePayeeSubType.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginUpdatePayeeSubType "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginUpdatePayeeSubType(ByVal request As ClaimsService.UpdatePayeeSubType.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginUpdatePayeeSubType
            ' Throws NotImplementedException on every call.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndUpdatePayeeSubType "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndUpdatePayeeSubType(ByVal e As System.IAsyncResult) As ClaimsService.UpdatePayeeSubType.Response Implements Interfaces.IClaimsService.EndUpdatePayeeSubType
            ' Throws without reading its argument.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadClaimControlPersonnel "

        ''' <summary>
        ''' Execute receives "LoadClaimControlPersonnel" and the matching message types. The
        ''' personnel data, if any, arrives only through the returned response.
        ''' </summary>
        Public Function LoadClaimControlPersonnel(ByVal request As ClaimsService.LoadClaimControlPersonnel.Request) As ClaimsService.LoadClaimControlPersonnel.Response Implements Interfaces.IClaimsService.LoadClaimControlPersonnel
            Return Execute(Of ClaimsService.LoadClaimControlPersonnel.Request, ClaimsService.LoadClaimControlPersonnel.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadClaimControlPersonnel "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimControlPersonnel(ByVal request As ClaimsService.LoadClaimControlPersonnel.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimControlPersonnel
            ' Throws; callback and state are never used.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadClaimControlPersonnel "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimControlPersonnel(ByVal e As System.IAsyncResult) As ClaimsService.LoadClaimControlPersonnel.Response Implements Interfaces.IClaimsService.EndLoadClaimControlPersonnel
            ' Throws for any IAsyncResult, null included.
            Throw New NotImplementedException
        End Function

#End Region

#Region " BifurcateClaim "

        ''' <summary>
        ''' Passes the request to Execute under the name "BifurcateClaim". This method contributes
        ''' no logic about how a claim is split; the response from Execute is returned unchanged.
        ''' </summary>
        Public Function BifurcateClaim(ByVal request As ClaimsService.BifurcateClaim.Request) As ClaimsService.BifurcateClaim.Response Implements Interfaces.IClaimsService.BifurcateClaim
            Return Execute(Of ClaimsService.BifurcateClaim.Request, ClaimsService.BifurcateClaim.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginBifurcateClaim "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginBifurcateClaim(ByVal request As ClaimsService.BifurcateClaim.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginBifurcateClaim
            ' Always throws, so the asynchronous form of BifurcateClaim cannot start any work.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndBifurcateClaim "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndBifurcateClaim(ByVal e As System.IAsyncResult) As ClaimsService.BifurcateClaim.Response Implements Interfaces.IClaimsService.EndBifurcateClaim
            ' Throws; BeginBifurcateClaim never yields a result object to complete.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadBifurcatedLink "

        ''' <summary>
        ''' Execute receives "LoadBifurcatedLink". Like every synchronous member here, it holds no
        ''' cached value between calls, so each call goes through Execute again.
        ''' </summary>
        Public Function LoadBifurcatedLink(ByVal request As ClaimsService.LoadBifurcatedLink.Request) As ClaimsService.LoadBifurcatedLink.Response Implements Interfaces.IClaimsService.LoadBifurcatedLink
            Return Execute(Of ClaimsService.LoadBifurcatedLink.Request, ClaimsService.LoadBifurcatedLink.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadBifurcatedLink "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadBifurcatedLink(ByVal request As ClaimsService.LoadBifurcatedLink.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadBifurcatedLink
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadBifurcatedLink "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadBifurcatedLink(ByVal e As System.IAsyncResult) As ClaimsService.LoadBifurcatedLink.Response Implements Interfaces.IClaimsService.EndLoadBifurcatedLink
            ' Throws without examining its argument.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadRandomPolicyImage "

        ''' <summary>
        ''' Forwards under the name "LoadRandomPolicyImage". Nothing random is computed in this
        ''' method; any selection happens inside Execute or beyond it.
        ''' </summary>
        Public Function LoadRandomPolicyImage(ByVal request As ClaimsService.LoadRandomPolicyImage.Request) As ClaimsService.LoadRandomPolicyImage.Response Implements Interfaces.IClaimsService.LoadRandomPolicyImage
            Return Execute(Of ClaimsService.LoadRandomPolicyImage.Request, ClaimsService.LoadRandomPolicyImage.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadRandomPolicyImage "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadRandomPolicyImage(ByVal request As ClaimsService.LoadRandomPolicyImage.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadRandomPolicyImage
            ' Throws before using callback or state.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadRandomPolicyImage "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadRandomPolicyImage(ByVal e As System.IAsyncResult) As ClaimsService.LoadRandomPolicyImage.Response Implements Interfaces.IClaimsService.EndLoadRandomPolicyImage
            ' Throws regardless of the IAsyncResult passed.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadStressClaimControl "

        ''' <summary>
        ''' Execute receives "LoadStressClaimControl" and the matching request and response classes.
        ''' The response is returned unaltered.
        ''' </summary>
        Public Function LoadStressClaimControl(ByVal request As ClaimsService.LoadStressClaimControl.Request) As ClaimsService.LoadStressClaimControl.Response Implements Interfaces.IClaimsService.LoadStressClaimControl
            Return Execute(Of ClaimsService.LoadStressClaimControl.Request, ClaimsService.LoadStressClaimControl.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadStressClaimControl "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadStressClaimControl(ByVal request As ClaimsService.LoadStressClaimControl.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadStressClaimControl
            ' Always throws; only the synchronous LoadStressClaimControl does work.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadStressClaimControl "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadStressClaimControl(ByVal e As System.IAsyncResult) As ClaimsService.LoadStressClaimControl.Response Implements Interfaces.IClaimsService.EndLoadStressClaimControl
            ' Throws for any input.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadStressClaimants "

        ''' <summary>
        ''' Passes the request under the name "LoadStressClaimants". The name differs from the
        ''' previous operation only in its suffix, and that string is all that distinguishes the two
        ''' calls to Execute apart from their message types.
        ''' </summary>
        Public Function LoadStressClaimants(ByVal request As ClaimsService.LoadStressClaimants.Request) As ClaimsService.LoadStressClaimants.Response Implements Interfaces.IClaimsService.LoadStressClaimants
            Return Execute(Of ClaimsService.LoadStressClaimants.Request, ClaimsService.LoadStressClaimants.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadStressClaimants "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadStressClaimants(ByVal request As ClaimsService.LoadStressClaimants.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadStressClaimants
            ' Throws NotImplementedException on every call.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadStressClaimants "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadStressClaimants(ByVal e As System.IAsyncResult) As ClaimsService.LoadStressClaimants.Response Implements Interfaces.IClaimsService.EndLoadStressClaimants
            ' Throws without reading its argument.
            Throw New NotImplementedException
        End Function

#End Region

#Region " ValidateClaimControlProperty "

        ''' <summary>
        ''' Execute receives "ValidateClaimControlProperty". Whatever outcome the validation has is
        ''' carried back only in the returned response; this method raises nothing of its own.
        ''' </summary>
        Public Function ValidateClaimControlProperty(ByVal request As ClaimsService.ValidateClaimControlProperty.Request) As ClaimsService.ValidateClaimControlProperty.Response Implements Interfaces.IClaimsService.ValidateClaimControlProperty
            Return Execute(Of ClaimsService.ValidateClaimControlProperty.Request, ClaimsService.ValidateClaimControlProperty.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginValidateClaimControlProperty "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginValidateClaimControlProperty(ByVal request As ClaimsService.ValidateClaimControlProperty.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginValidateClaimControlProperty
            ' Throws; no asynchronous validation is started.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndValidateClaimControlProperty "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndValidateClaimControlProperty(ByVal e As System.IAsyncResult) As ClaimsService.ValidateClaimControlProperty.Response Implements Interfaces.IClaimsService.EndValidateClaimControlProperty
            ' Throws regardless of input.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadPendingClaimsList "

        ''' <summary>
        ''' Forwards under the name "LoadPendingClaimsList" and returns the typed response. Any
        ''' empty or missing list is returned to the caller unchanged, since nothing here checks the
        ''' response.
        ''' </summary>
        Public Function LoadPendingClaimsList(ByVal request As ClaimsService.LoadPendingClaimsList.Request) As ClaimsService.LoadPendingClaimsList.Response Implements Interfaces.IClaimsService.LoadPendingClaimsList
            Return Execute(Of ClaimsService.LoadPendingClaimsList.Request, ClaimsService.LoadPendingClaimsList.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadPendingClaimsList "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadPendingClaimsList(ByVal request As ClaimsService.LoadPendingClaimsList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadPendingClaimsList
            ' Always throws; callback and state are ignored.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadPendingClaimsList "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadPendingClaimsList(ByVal e As System.IAsyncResult) As ClaimsService.LoadPendingClaimsList.Response Implements Interfaces.IClaimsService.EndLoadPendingClaimsList
            ' Throws for any IAsyncResult.
            Throw New NotImplementedException
        End Function

#End Region

#Region " LoadClaimsByUser "

        ''' <summary>
        ''' Execute receives "LoadClaimsByUser". Which user is meant travels only inside the request
        ''' object; this method adds no identity of its own.
        ''' </summary>
        Public Function LoadClaimsByUser(ByVal request As ClaimsService.LoadClaimsByUser.Request) As ClaimsService.LoadClaimsByUser.Response Implements Interfaces.IClaimsService.LoadClaimsByUser
            Return Execute(Of ClaimsService.LoadClaimsByUser.Request, ClaimsService.LoadClaimsByUser.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginLoadClaimsByUser "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginLoadClaimsByUser(ByVal request As ClaimsService.LoadClaimsByUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginLoadClaimsByUser
            ' Throws on every call.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndLoadClaimsByUser "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndLoadClaimsByUser(ByVal e As System.IAsyncResult) As ClaimsService.LoadClaimsByUser.Response Implements Interfaces.IClaimsService.EndLoadClaimsByUser
            ' Throws without examining its argument.
            Throw New NotImplementedException
        End Function

#End Region

#Region " GetClaimPersonnelForOffice "

        ''' <summary>
        ''' Passes the request under the name "GetClaimPersonnelForOffice". This is one of three
        ''' personnel operations in this file, and each reaches Execute under its own method name.
        ''' </summary>
        Public Function GetClaimPersonnelForOffice(ByVal request As ClaimsService.GetClaimPersonnelForOffice.Request) As ClaimsService.GetClaimPersonnelForOffice.Response Implements Interfaces.IClaimsService.GetClaimPersonnelForOffice
            Return Execute(Of ClaimsService.GetClaimPersonnelForOffice.Request, ClaimsService.GetClaimPersonnelForOffice.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginGetClaimPersonnelForOffice "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetClaimPersonnelForOffice(ByVal request As ClaimsService.GetClaimPersonnelForOffice.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginGetClaimPersonnelForOffice
            ' Throws before any work begins.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndGetClaimPersonnelForOffice "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetClaimPersonnelForOffice(ByVal e As System.IAsyncResult) As ClaimsService.GetClaimPersonnelForOffice.Response Implements Interfaces.IClaimsService.EndGetClaimPersonnelForOffice
            ' Throws regardless of input.
            Throw New NotImplementedException
        End Function

#End Region

#Region " GetClaimPersonnel "

        ''' <summary>
        ''' Execute receives "GetClaimPersonnel". It differs from GetClaimPersonnelForOffice and
        ''' GetClaimPersonnelByType only in its name string and its message types; the forwarding is
        ''' the same.
        ''' </summary>
        Public Function GetClaimPersonnel(ByVal request As ClaimsService.GetClaimPersonnel.Request) As ClaimsService.GetClaimPersonnel.Response Implements Interfaces.IClaimsService.GetClaimPersonnel
            Return Execute(Of ClaimsService.GetClaimPersonnel.Request, ClaimsService.GetClaimPersonnel.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginGetClaimPersonnel "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetClaimPersonnel(ByVal request As ClaimsService.GetClaimPersonnel.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginGetClaimPersonnel
            ' Throws NotImplementedException on every call.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndGetClaimPersonnel "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetClaimPersonnel(ByVal e As System.IAsyncResult) As ClaimsService.GetClaimPersonnel.Response Implements Interfaces.IClaimsService.EndGetClaimPersonnel
            ' Throws for any IAsyncResult, null included.
            Throw New NotImplementedException
        End Function

#End Region

#Region " GetClaimPersonnelByType "

        ''' <summary>
        ''' Forwards under the name "GetClaimPersonnelByType" and returns the typed response
        ''' unchanged.
        ''' </summary>
        Public Function GetClaimPersonnelByType(ByVal request As ClaimsService.GetClaimPersonnelByType.Request) As ClaimsService.GetClaimPersonnelByType.Response Implements Interfaces.IClaimsService.GetClaimPersonnelByType
            Return Execute(Of ClaimsService.GetClaimPersonnelByType.Request, ClaimsService.GetClaimPersonnelByType.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#Region " BeginGetClaimPersonnelByType "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetClaimPersonnelByType(ByVal request As ClaimsService.GetClaimPersonnelByType.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements Interfaces.IClaimsService.BeginGetClaimPersonnelByType
            ' Always throws; GetClaimPersonnelByType is the working path.
            Throw New NotImplementedException
        End Function

#End Region

#Region " EndGetClaimPersonnelByType "

        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetClaimPersonnelByType(ByVal e As System.IAsyncResult) As ClaimsService.GetClaimPersonnelByType.Response Implements Interfaces.IClaimsService.EndGetClaimPersonnelByType
            ' Throws without reading its argument.
            Throw New NotImplementedException
        End Function

#End Region

#Region " GetFeatureStatus "

        ''' <summary>
        ''' Get Feature status
        ''' </summary>
        Public Function GetFeatureStatus(ByVal request As ClaimsService.GetFeatureStatus.Request) As ClaimsService.GetFeatureStatus.Response Implements Interfaces.IClaimsService.GetFeatureStatus
            ' Execute receives "GetFeatureStatus" and the GetFeatureStatus message types. This is
            ' the only operation in the file that has no Begin/End pair, so it has no hidden
            ' asynchronous stubs.
            Return Execute(Of ClaimsService.GetFeatureStatus.Request, ClaimsService.GetFeatureStatus.Response)(request, MethodBase.GetCurrentMethod.Name)
        End Function

#End Region

#End Region


    End Class
End Namespace
