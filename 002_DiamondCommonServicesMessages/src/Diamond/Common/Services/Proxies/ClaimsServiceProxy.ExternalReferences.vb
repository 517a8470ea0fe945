' Implements IClaimsService operations on witnesses, initial reserves, police departments and
' officers, care providers and payees by forwarding each one through a single generic Execute call
' inherited from ProxyBase. Each synchronous method hands its typed request and its own method
' name, read by reflection at run time, to Execute and returns the typed response unchanged. The
' class keeps no fields of its own here, so calls share no state in this code and need no set
' order. The Begin/End members exist only to meet the interface's asynchronous pattern; they are
' hidden from editor completion and throw NotImplementedException, so every working path runs
' synchronously.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports Diamond.Common.Services.Interfaces

Namespace Global.Diamond.Common.Services.Proxies
  Partial Public Class ClaimsServiceProxy
    Inherits ProxyBase
    Implements IClaimsService

#Region "IClaimsService"

#Region "   Witness  "

#Region "       LoadWitnessListForLossNotice"

    ''' <summary>
    ''' EditorBrowsableState.Never hides this member from IntelliSense completion lists in other
    ''' projects, but it stays public and callable. The attribute affects only the editor, not the
    ''' compiler or the runtime.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadWitnessListForLossNotice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadWitnessListForLossNotice.Response Implements IClaimsService.EndLoadWitnessListForLossNotice
      ' Any call lands here and raises NotImplementedException straight away, so an IAsyncResult
      ' passed in is never read. Callers must get witness-list results some other way than this
      ' End method.
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       DeleteWitness"

    ''' <summary>
    ''' Deletes a witness through the shared Execute pipeline. The two generic arguments must be the
    ''' DeleteWitness Request and Response pair. Execute is typed to return the Response, so no cast
    ''' is needed on the way out.
    ''' </summary>
    Public Function DeleteWitness(ByVal request As Messages.ClaimsService.DeleteWitness.Request) As Messages.ClaimsService.DeleteWitness.Response Implements IClaimsService.DeleteWitness
      ' GetCurrentMethod().Name gives "DeleteWitness" here, the plain method name without the
      ' class or namespace. Execute therefore gets an operation name that always matches this
      ' method. Renaming the method silently changes that string, so the name must stay in step
      ' with whatever Execute uses it for.
      Return Me.Execute(Of Messages.ClaimsService.DeleteWitness.Request, Messages.ClaimsService.DeleteWitness.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The escaped [object] parameter name lets the interface's async-state argument use the
    ''' keyword Object as a name. Like the callback, it is never read, because the body throws
    ''' first.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteWitness(ByVal request As Messages.ClaimsService.DeleteWitness.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginDeleteWitness
      ' The callback is never invoked, because the exception is thrown before any asynchronous
      ' work could start. A caller waiting on that callback would never be notified, so only the
      ' synchronous DeleteWitness should be used.
      Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This End member pairs with BeginDeleteWitness. Because Begin never returns an IAsyncResult,
    ''' there is nothing valid to pass here, and the call throws anyway.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteWitness(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteWitness.Response Implements IClaimsService.EndDeleteWitness
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       SaveWitness"

    ''' <summary>
    ''' Saves a witness by the same pattern as DeleteWitness, with the SaveWitness Request/Response
    ''' pair as the generic arguments. Whether this inserts or updates a record is settled inside
    ''' Execute or beyond it, not in this method.
    ''' </summary>
    Public Function SaveWitness(ByVal request As Messages.ClaimsService.SaveWitness.Request) As Messages.ClaimsService.SaveWitness.Response Implements IClaimsService.SaveWitness
      ' The request object is passed to Execute as is, with no null check or validation in this
      ' layer. A Nothing request reaches Execute unchanged, and its handling is whatever Execute
      ' does.
      Return Me.Execute(Of Messages.ClaimsService.SaveWitness.Request, Messages.ClaimsService.SaveWitness.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The async form is kept only so the class satisfies IClaimsService. It is hidden from the
    ''' editor, so code completion steers callers toward SaveWitness.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveWitness(ByVal request As Messages.ClaimsService.SaveWitness.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveWitness
      ' Throws on every call, whatever the request, callback or state object.
      Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Passing any IAsyncResult here throws NotImplementedException. The e parameter is never
    ''' inspected.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveWitness(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveWitness.Response Implements IClaimsService.EndSaveWitness
      Throw New NotImplementedException()
    End Function

#End Region

#End Region

#Region "   InitialReserve   "

#Region "       LoadInitialReserveList"

    ''' <summary>
    ''' Fetches a list of initial reserves. The list shape lives in the LoadInitialReserveList
    ''' Response type. This proxy does not page, filter or sort; anything like that is carried in
    ''' the request fields and done past Execute.
    ''' </summary>
    Public Function LoadInitialReserveList(ByVal request As Messages.ClaimsService.LoadInitialReserveList.Request) As Messages.ClaimsService.LoadInitialReserveList.Response Implements IClaimsService.LoadInitialReserveList
      ' Reflection produces "LoadInitialReserveList" as the operation name. Because the name comes
      ' from the running method and not a literal, copying this line into a new method
      ' automatically passes that method's name. The generic arguments, however, still have to be
      ' edited by hand.
      Return Me.Execute(Of Messages.ClaimsService.LoadInitialReserveList.Request, Messages.ClaimsService.LoadInitialReserveList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Begin/End pairs like this one are declared in IClaimsService, so removing them would break
    ''' the Implements clause. That is why these bodies are kept even though each one only throws.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadInitialReserveList(ByVal request As Messages.ClaimsService.LoadInitialReserveList.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadInitialReserveList
      ' Throws at once; no IAsyncResult is ever produced for this list load.
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadInitialReserveList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInitialReserveList.Response Implements IClaimsService.EndLoadInitialReserveList
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadInitialReserve"

    ''' <summary>
    ''' Loads a single initial reserve, which is the counterpart of LoadInitialReserveList. The
    ''' return type is LoadInitialReserve.Response, so a caller must unwrap the reserve from that
    ''' message rather than receive it directly.
    ''' </summary>
    Public Function LoadInitialReserve(ByVal request As Messages.ClaimsService.LoadInitialReserve.Request) As Messages.ClaimsService.LoadInitialReserve.Response Implements IClaimsService.LoadInitialReserve
      ' The call is synchronous and blocks the caller until Execute returns. Any exception Execute
      ' raises passes straight out of this method, because nothing here catches it.
      Return Me.Execute(Of Messages.ClaimsService.LoadInitialReserve.Request, Messages.ClaimsService.LoadInitialReserve.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Hidden async entry point that throws on every call.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadInitialReserve(ByVal request As Messages.ClaimsService.LoadInitialReserve.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadInitialReserve
      Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws regardless of the IAsyncResult it receives.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadInitialReserve(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInitialReserve.Response Implements IClaimsService.EndLoadInitialReserve
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       SaveInitialReserve"

    ''' <summary>
    ''' Saves an initial reserve through Execute. The request and response types are the
    ''' SaveInitialReserve pair, and the method name passed on is "SaveInitialReserve".
    ''' </summary>
    Public Function SaveInitialReserve(ByVal request As Messages.ClaimsService.SaveInitialReserve.Request) As Messages.ClaimsService.SaveInitialReserve.Response Implements IClaimsService.SaveInitialReserve
      ' If the generic arguments were mismatched, for example with a Request from one operation
      ' and a Response from another, the compiler would still accept this line. Only the method's
      ' declared return type ties the Response argument down, so both arguments need to be checked
      ' together when editing.
      Return Me.Execute(Of Messages.ClaimsService.SaveInitialReserve.Request, Messages.ClaimsService.SaveInitialReserve.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Present for interface conformance only; it throws NotImplementedException.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveInitialReserve(ByVal request As Messages.ClaimsService.SaveInitialReserve.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveInitialReserve
      Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws; the End member never finishes anything because no Begin call ever returns.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveInitialReserve(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveInitialReserve.Response Implements IClaimsService.EndSaveInitialReserve
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadSubCoverages"

    ''' <summary>
    ''' Loads sub-coverages; it sits in the initial-reserve region and uses the same forwarding
    ''' pattern. The operation name sent to Execute is "LoadSubCoverages".
    ''' </summary>
    Public Function LoadSubCoverages(ByVal request As Messages.ClaimsService.LoadSubCoverages.Request) As Messages.ClaimsService.LoadSubCoverages.Response Implements IClaimsService.LoadSubCoverages
      ' No response post-processing happens in this layer. Whatever Execute returns, including
      ' Nothing, is what the caller receives.
      Return Me.Execute(Of Messages.ClaimsService.LoadSubCoverages.Request, Messages.ClaimsService.LoadSubCoverages.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Hidden from completion and throws at once.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadSubCoverages(ByVal request As Messages.ClaimsService.LoadSubCoverages.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadSubCoverages
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadSubCoverages(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadSubCoverages.Response Implements IClaimsService.EndLoadSubCoverages
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       DeleteInitialReserve"

    ''' <summary>
    ''' Deletes an initial reserve. As with the other deletes, the only input is the
    ''' DeleteInitialReserve Request, and success or failure details come back in the Response or as
    ''' an exception from Execute.
    ''' </summary>
    Public Function DeleteInitialReserve(ByVal request As Messages.ClaimsService.DeleteInitialReserve.Request) As Messages.ClaimsService.DeleteInitialReserve.Response Implements IClaimsService.DeleteInitialReserve
      ' The method name reaches Execute as "DeleteInitialReserve", so the operation sent always
      ' matches the name of the public method that was called.
      Return Me.Execute(Of Messages.ClaimsService.DeleteInitialReserve.Request, Messages.ClaimsService.DeleteInitialReserve.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' The callback and state arguments are ignored, because the body throws before reading them.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteInitialReserve(ByVal request As Messages.ClaimsService.DeleteInitialReserve.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginDeleteInitialReserve
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteInitialReserve(ByVal e As IAsyncResult) As Messages.ClaimsService.DeleteInitialReserve.Response Implements IClaimsService.EndDeleteInitialReserve
      Throw New NotImplementedException()
    End Function

#End Region

#End Region

#Region "   External Reference  "

#Region "       SaveDeptClaimPolice"

    ''' <summary>
    ''' Saves a police department record for a claim. It forwards with the SaveDeptClaimPolice
    ''' Request/Response pair and the name "SaveDeptClaimPolice".
    ''' </summary>
    Public Function SaveDeptClaimPolice(ByVal request As Messages.ClaimsService.SaveDeptClaimPolice.Request) As Messages.ClaimsService.SaveDeptClaimPolice.Response Implements IClaimsService.SaveDeptClaimPolice
      ' Like every synchronous method here, the body is one Execute call, so changing how all
      ' these operations are sent means changing ProxyBase.Execute rather than each method.
      Return Me.Execute(Of Messages.ClaimsService.SaveDeptClaimPolice.Request, Messages.ClaimsService.SaveDeptClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Throws NotImplementedException; it exists only because IClaimsService declares it.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveDeptClaimPolice(ByVal request As Messages.ClaimsService.SaveDeptClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveDeptClaimPolice
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveDeptClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveDeptClaimPolice.Response Implements IClaimsService.EndSaveDeptClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadDeptClaimPolice"

    ''' <summary>
    ''' Loads one police department record by request. The method's own name "LoadDeptClaimPolice"
    ''' is the key handed to Execute.
    ''' </summary>
    Public Function LoadDeptClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptClaimPolice.Request) As Messages.ClaimsService.LoadDeptClaimPolice.Response Implements IClaimsService.LoadDeptClaimPolice
      ' Names are case-sensitive strings read from reflection metadata. A method renamed only in
      ' casing would therefore send a differently cased operation name.
      Return Me.Execute(Of Messages.ClaimsService.LoadDeptClaimPolice.Request, Messages.ClaimsService.LoadDeptClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadDeptClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadDeptClaimPolice
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadDeptClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptClaimPolice.Response Implements IClaimsService.EndLoadDeptClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadDeptListClaimPolice"

    ''' <summary>
    ''' Loads the list form of police department records. Its Request and Response types differ from
    ''' LoadDeptClaimPolice even though the forwarding code is the same.
    ''' </summary>
    Public Function LoadDeptListClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptListClaimPolice.Request) As Messages.ClaimsService.LoadDeptListClaimPolice.Response Implements IClaimsService.LoadDeptListClaimPolice
      ' The operation name passed is "LoadDeptListClaimPolice".
      Return Me.Execute(Of Messages.ClaimsService.LoadDeptListClaimPolice.Request, Messages.ClaimsService.LoadDeptListClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadDeptListClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptListClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadDeptListClaimPolice
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadDeptListClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptListClaimPolice.Response Implements IClaimsService.EndLoadDeptListClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadDeptMaintenanceClaimPolice"

    ''' <summary>
    ''' Loads the maintenance view of police departments. The only difference from the other
    ''' department loads is the message types and the reflected name,
    ''' "LoadDeptMaintenanceClaimPolice".
    ''' </summary>
    Public Function LoadDeptMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Request) As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Response Implements IClaimsService.LoadDeptMaintenanceClaimPolice
      ' A null or malformed request is not caught here; it flows into Execute as is.
      Return Me.Execute(Of Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Request, Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadDeptMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadDeptMaintenanceClaimPolice
      ' Throws on every call.
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadDeptMaintenanceClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadDeptMaintenanceClaimPolice.Response Implements IClaimsService.EndLoadDeptMaintenanceClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       SaveOfficerClaimPolice"

    ''' <summary>
    ''' Saves a police officer record for a claim. It follows the department save, with the
    ''' SaveOfficerClaimPolice message pair.
    ''' </summary>
    Public Function SaveOfficerClaimPolice(ByVal request As Messages.ClaimsService.SaveOfficerClaimPolice.Request) As Messages.ClaimsService.SaveOfficerClaimPolice.Response Implements IClaimsService.SaveOfficerClaimPolice
      ' Reflection yields "SaveOfficerClaimPolice" for Execute.
      Return Me.Execute(Of Messages.ClaimsService.SaveOfficerClaimPolice.Request, Messages.ClaimsService.SaveOfficerClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveOfficerClaimPolice(ByVal request As Messages.ClaimsService.SaveOfficerClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveOfficerClaimPolice
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveOfficerClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveOfficerClaimPolice.Response Implements IClaimsService.EndSaveOfficerClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadOfficerClaimPolice"

    ''' <summary>
    ''' Loads one officer record. The response type LoadOfficerClaimPolice.Response is returned
    ''' exactly as Execute produced it.
    ''' </summary>
    Public Function LoadOfficerClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerClaimPolice.Request) As Messages.ClaimsService.LoadOfficerClaimPolice.Response Implements IClaimsService.LoadOfficerClaimPolice
      Return Me.Execute(Of Messages.ClaimsService.LoadOfficerClaimPolice.Request, Messages.ClaimsService.LoadOfficerClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadOfficerClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadOfficerClaimPolice
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadOfficerClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOfficerClaimPolice.Response Implements IClaimsService.EndLoadOfficerClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadOfficerListClaimPolice"

    ''' <summary>
    ''' Loads the officer list. It mirrors LoadDeptListClaimPolice for officers, with its own
    ''' Request/Response pair and the name "LoadOfficerListClaimPolice".
    ''' </summary>
    Public Function LoadOfficerListClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerListClaimPolice.Request) As Messages.ClaimsService.LoadOfficerListClaimPolice.Response Implements IClaimsService.LoadOfficerListClaimPolice
      Return Me.Execute(Of Messages.ClaimsService.LoadOfficerListClaimPolice.Request, Messages.ClaimsService.LoadOfficerListClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadOfficerListClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerListClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadOfficerListClaimPolice
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadOfficerListClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOfficerListClaimPolice.Response Implements IClaimsService.EndLoadOfficerListClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadOfficerMaintenanceClaimPolice"

    ''' <summary>
    ''' Loads the officer maintenance view. The operation name sent is
    ''' "LoadOfficerMaintenanceClaimPolice".
    ''' </summary>
    Public Function LoadOfficerMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Request) As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Response Implements IClaimsService.LoadOfficerMaintenanceClaimPolice
      ' Every synchronous method here is public and implements the interface member directly, so
      ' calls through an IClaimsService reference reach this same Execute path.
      Return Me.Execute(Of Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Request, Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadOfficerMaintenanceClaimPolice(ByVal request As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadOfficerMaintenanceClaimPolice
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadOfficerMaintenanceClaimPolice(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadOfficerMaintenanceClaimPolice.Response Implements IClaimsService.EndLoadOfficerMaintenanceClaimPolice
      Throw New NotImplementedException()
    End Function

#End Region

#End Region

#Region "   Care Provider"

#Region "       SaveCareProvider"

    ''' <summary>
    ''' Saves a care provider. It forwards the SaveCareProvider Request to Execute under the name
    ''' "SaveCareProvider".
    ''' </summary>
    Public Function SaveCareProvider(ByVal request As Messages.ClaimsService.SaveCareProvider.Request) As Messages.ClaimsService.SaveCareProvider.Response Implements IClaimsService.SaveCareProvider
      Return Me.Execute(Of Messages.ClaimsService.SaveCareProvider.Request, Messages.ClaimsService.SaveCareProvider.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveCareProvider(ByVal request As Messages.ClaimsService.SaveCareProvider.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSaveCareProvider
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveCareProvider(ByVal e As IAsyncResult) As Messages.ClaimsService.SaveCareProvider.Response Implements IClaimsService.EndSaveCareProvider
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadCareProvider"

    ''' <summary>
    ''' Loads one care provider; the reflected name is "LoadCareProvider".
    ''' </summary>
    Public Function LoadCareProvider(ByVal request As Messages.ClaimsService.LoadCareProvider.Request) As Messages.ClaimsService.LoadCareProvider.Response Implements IClaimsService.LoadCareProvider
      Return Me.Execute(Of Messages.ClaimsService.LoadCareProvider.Request, Messages.ClaimsService.LoadCareProvider.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadCareProvider(ByVal request As Messages.ClaimsService.LoadCareProvider.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadCareProvider
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadCareProvider(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCareProvider.Response Implements IClaimsService.EndLoadCareProvider
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadCareProviderList"

    ''' <summary>
    ''' Loads the care provider list. It is a separate operation from LoadCareProvider, with its own
    ''' message types.
    ''' </summary>
    Public Function LoadCareProviderList(ByVal request As Messages.ClaimsService.LoadCareProviderList.Request) As Messages.ClaimsService.LoadCareProviderList.Response Implements IClaimsService.LoadCareProviderList
      Return Me.Execute(Of Messages.ClaimsService.LoadCareProviderList.Request, Messages.ClaimsService.LoadCareProviderList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadCareProviderList(ByVal request As Messages.ClaimsService.LoadCareProviderList.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadCareProviderList
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadCareProviderList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCareProviderList.Response Implements IClaimsService.EndLoadCareProviderList
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadCareProviderMaintenance"

    ''' <summary>
    ''' Loads the care provider maintenance view, following the same maintenance pattern as the
    ''' department and officer loads.
    ''' </summary>
    Public Function LoadCareProviderMaintenance(ByVal request As Messages.ClaimsService.LoadCareProviderMaintenance.Request) As Messages.ClaimsService.LoadCareProviderMaintenance.Response Implements IClaimsService.LoadCareProviderMaintenance
      Return Me.Execute(Of Messages.ClaimsService.LoadCareProviderMaintenance.Request, Messages.ClaimsService.LoadCareProviderMaintenance.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadCareProviderMaintenance(ByVal request As Messages.ClaimsService.LoadCareProviderMaintenance.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadCareProviderMaintenance
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadCareProviderMaintenance(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadCareProviderMaintenance.Response Implements IClaimsService.EndLoadCareProviderMaintenance
      Throw New NotImplementedException()
    End Function

#End Region

#End Region

#Region "   Payee"

#Region "       AddPayeeName"

    ''' <summary>
    ''' Adds a payee name. It is the only Add-prefixed operation in this class, yet it uses the
    ''' identical Execute call, so the verb in the name has no effect on how the proxy sends it.
    ''' </summary>
    Public Function AddPayeeName(ByVal request As Messages.ClaimsService.AddPayeeName.Request) As Messages.ClaimsService.AddPayeeName.Response Implements IClaimsService.AddPayeeName
      ' Reflection gives "AddPayeeName" as the operation name.
      Return Me.Execute(Of Messages.ClaimsService.AddPayeeName.Request, Messages.ClaimsService.AddPayeeName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginAddPayeeName(ByVal request As Messages.ClaimsService.AddPayeeName.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginAddPayeeName
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndAddPayeeName(ByVal e As IAsyncResult) As Messages.ClaimsService.AddPayeeName.Response Implements IClaimsService.EndAddPayeeName
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadPayee"

    ''' <summary>
    ''' Loads one payee via Execute with the LoadPayee message pair.
    ''' </summary>
    Public Function LoadPayee(ByVal request As Messages.ClaimsService.LoadPayee.Request) As Messages.ClaimsService.LoadPayee.Response Implements IClaimsService.LoadPayee
      Return Me.Execute(Of Messages.ClaimsService.LoadPayee.Request, Messages.ClaimsService.LoadPayee.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadPayee(ByVal request As Messages.ClaimsService.LoadPayee.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadPayee
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadPayee(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPayee.Response Implements IClaimsService.EndLoadPayee
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadInsuredClaimPayeeId"

    ''' <summary>
    ''' Loads the insured's claim payee id. The id is returned inside
    ''' LoadInsuredClaimPayeeId.Response and not as a bare value, so callers read it from that
    ''' message.
    ''' </summary>
    Public Function LoadInsuredClaimPayeeId(ByVal request As Messages.ClaimsService.LoadInsuredClaimPayeeId.Request) As Messages.ClaimsService.LoadInsuredClaimPayeeId.Response Implements IClaimsService.LoadInsuredClaimPayeeId
      Return Me.Execute(Of Messages.ClaimsService.LoadInsuredClaimPayeeId.Request, Messages.ClaimsService.LoadInsuredClaimPayeeId.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadInsuredClaimPayeeId(ByVal request As Messages.ClaimsService.LoadInsuredClaimPayeeId.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadInsuredClaimPayeeId
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadInsuredClaimPayeeId(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadInsuredClaimPayeeId.Response Implements IClaimsService.EndLoadInsuredClaimPayeeId
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadLegalName"

    ''' <summary>
    ''' Loads a legal name. It sits in the payee region and forwards under the name "LoadLegalName".
    ''' </summary>
    Public Function LoadLegalName(ByVal request As Messages.ClaimsService.LoadLegalName.Request) As Messages.ClaimsService.LoadLegalName.Response Implements IClaimsService.LoadLegalName
      Return Me.Execute(Of Messages.ClaimsService.LoadLegalName.Request, Messages.ClaimsService.LoadLegalName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadLegalName(ByVal request As Messages.ClaimsService.LoadLegalName.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadLegalName
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadLegalName(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadLegalName.Response Implements IClaimsService.EndLoadLegalName
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       LoadPayeeList"

    ''' <summary>
    ''' Loads the payee list. Its response type is separate from LoadPayee's, as with the other
    ''' list/single pairs.
    ''' </summary>
    Public Function LoadPayeeList(ByVal request As Messages.ClaimsService.LoadPayeeList.Request) As Messages.ClaimsService.LoadPayeeList.Response Implements IClaimsService.LoadPayeeList
      Return Me.Execute(Of Messages.ClaimsService.LoadPayeeList.Request, Messages.ClaimsService.LoadPayeeList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadPayeeList(ByVal request As Messages.ClaimsService.LoadPayeeList.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginLoadPayeeList
      Throw New NotImplementedException()
    End Function

    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadPayeeList(ByVal e As IAsyncResult) As Messages.ClaimsService.LoadPayeeList.Response Implements IClaimsService.EndLoadPayeeList
      Throw New NotImplementedException()
    End Function

#End Region

#Region "       SavePayee"

    ''' <summary>
    ''' Saves a payee through Execute. It is the last synchronous operation in this class and
    ''' follows the same single-line forwarding.
    ''' </summary>
    Public Function SavePayee(ByVal request As Messages.ClaimsService.SavePayee.Request) As Messages.ClaimsService.SavePayee.Response Implements IClaimsService.SavePayee
      ' The reflected name "SavePayee" is passed along with the request. Execute's returned
      ' Response goes straight back to the caller.
      Return Me.Execute(Of Messages.ClaimsService.SavePayee.Request, Messages.ClaimsService.SavePayee.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' This is the hidden asynchronous start for SavePayee; like every other Begin member here, it
    ''' throws NotImplementedException before using its arguments.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSavePayee(ByVal request As Messages.ClaimsService.SavePayee.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements IClaimsService.BeginSavePayee
      Throw New NotImplementedException()
    End Function

#End Region

#End Region

#End Region

  End Class
End Namespace
