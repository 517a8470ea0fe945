' Exposes the visual tree service contract to client code by forwarding each synchronous operation
' to the inherited ProxyBase.Execute helper. Each call is typed to that operation's own Request
' and Response message classes. Every synchronous method passes the request unchanged, together
' with its own method name read at run time through reflection, and returns whatever Execute gives
' back. The overridden GetBusinessObject hands fixed service identifiers and the interface type to
' the base class's GetBusinessObjectInternal. Each operation also has a Begin/End pair that
' IVisualTreeService requires; these are hidden from the editor and throw NotImplementedException,
' so the synchronous call is the only working path.
Imports Diamond.Common.Services.Messages
#Region " Imports "

Imports Diamond.Common.Services.Interfaces
Imports System.ComponentModel
Imports System.ServiceModel

#End Region

Namespace Global.Diamond.Common.Services.Proxies.VisualTreeServices

    ''' <summary>
    ''' Inherits and Implements sit inside a #Region block, but region markers have no effect on
    ''' compilation, so these statements still come first in the class body as Visual Basic
    ''' requires. Moving any other member above them would stop the class from compiling.
    ''' </summary>
    Public Class VisualTreeServiceProxy

#Region " Data Members "

        Inherits ProxyBase
        Implements IVisualTreeService

#End Region

#Region " Service Methods "

        ''' <summary>
        ''' Passes the three fixed strings and the caller-supplied method name to the base helper,
        ''' typed to IVisualTreeService. The third literal is the second and the first joined by a
        ''' dot. The literals are the same whatever method name arrives, so this override offers no
        ''' per-operation choice of service; only methodName varies.
        ''' </summary>
        Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object

            ' The method name is forwarded untouched, so any string the base class supplies
            ' reaches GetBusinessObjectInternal exactly as given.
            Return Me.GetBusinessObjectInternal(Of IVisualTreeService)("VisualTreeService", "Diamond.Services", "Diamond.Services.VisualTreeService", methodName)

        End Function

        ''' <summary>
        ''' Forwards the request to Execute with this operation's Request/Response pair as type
        ''' arguments. GetCurrentMethod.Name yields "GetClientByID" on each call, so renaming this
        ''' method to, say, FetchClientByID would send "FetchClientByID" instead, while the
        ''' Implements clause would still bind it to IVisualTreeService.GetClientByID.
        ''' </summary>
        Public Function GetClientByID(ByVal request As Messages.VisualTreeService.GetClientByID.Request) As Messages.VisualTreeService.GetClientByID.Response Implements IVisualTreeService.GetClientByID

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientByID.Request, Messages.VisualTreeService.GetClientByID.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Present only because IVisualTreeService declares the Begin/End asynchronous pattern.
        ''' EditorBrowsableState.Never hides it from IntelliSense in referencing projects but does
        ''' not block a call, which raises NotImplementedException before the callback or state
        ''' object is read.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientByID(ByVal request As Messages.VisualTreeService.GetClientByID.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientByID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The IAsyncResult argument is never read; any call throws, so no GetClientByID result can
        ''' be collected asynchronously through this proxy.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientByID(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientByID.Response Implements IVisualTreeService.EndGetClientByID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' No check on the request happens here; a Nothing request reaches Execute as it is, and
        ''' what follows depends entirely on ProxyBase. The reflected method name passed along is
        ''' "GetClientPoliciesByID".
        ''' </summary>
        Public Function GetClientPoliciesByID(ByVal request As Messages.VisualTreeService.GetClientPoliciesByID.Request) As Messages.VisualTreeService.GetClientPoliciesByID.Response Implements IVisualTreeService.GetClientPoliciesByID

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientPoliciesByID.Request, Messages.VisualTreeService.GetClientPoliciesByID.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' The state parameter is written [object] because Object is a reserved word in Visual
        ''' Basic; like the callback, it is ignored because the method throws at once.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientPoliciesByID(ByVal request As Messages.VisualTreeService.GetClientPoliciesByID.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientPoliciesByID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Throws on every call, so a caller that obtained an IAsyncResult elsewhere cannot finish
        ''' a GetClientPoliciesByID call through this method.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientPoliciesByID(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientPoliciesByID.Response Implements IVisualTreeService.EndGetClientPoliciesByID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The response comes straight back from Execute with no unwrapping or inspection here, so
        ''' any error reporting a caller sees is whatever ProxyBase places in or around the
        ''' GetClientByPolicyID response.
        ''' </summary>
        Public Function GetClientByPolicyID(ByVal request As Messages.VisualTreeService.GetClientByPolicyID.Request) As Messages.VisualTreeService.GetClientByPolicyID.Response Implements IVisualTreeService.GetClientByPolicyID

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientByPolicyID.Request, Messages.VisualTreeService.GetClientByPolicyID.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden asynchronous entry point for GetClientByPolicyID; calling it throws
        ''' NotImplementedException, so use the synchronous method above.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientByPolicyID(ByVal request As Messages.VisualTreeService.GetClientByPolicyID.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientByPolicyID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Matching End method for the hidden pair; it never returns a response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientByPolicyID(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientByPolicyID.Response Implements IVisualTreeService.EndGetClientByPolicyID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The name differs from GetClientByPolicyID only by "Policy", and each has its own message
        ''' namespace. When copying a neighbouring method, both type arguments must be switched to
        ''' the GetClientPolicyByPolicyID classes, or the wrong message pair is sent.
        ''' </summary>
        Public Function GetClientPolicyByPolicyID(ByVal request As Messages.VisualTreeService.GetClientPolicyByPolicyID.Request) As Messages.VisualTreeService.GetClientPolicyByPolicyID.Response Implements IVisualTreeService.GetClientPolicyByPolicyID

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientPolicyByPolicyID.Request, Messages.VisualTreeService.GetClientPolicyByPolicyID.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Satisfies the interface only; the callback is never invoked because the method throws
        ''' before doing any work.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientPolicyByPolicyID(ByVal request As Messages.VisualTreeService.GetClientPolicyByPolicyID.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientPolicyByPolicyID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Never completes an asynchronous GetClientPolicyByPolicyID call; every invocation throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientPolicyByPolicyID(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientPolicyByPolicyID.Response Implements IVisualTreeService.EndGetClientPolicyByPolicyID

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Reflection reads the method name on each invocation, so this string is
        ''' "GetClientByPolicyNumber". Execute receives that name alongside the request typed to the
        ''' GetClientByPolicyNumber message pair.
        ''' </summary>
        Public Function GetClientByPolicyNumber(ByVal request As Messages.VisualTreeService.GetClientByPolicyNumber.Request) As Messages.VisualTreeService.GetClientByPolicyNumber.Response Implements IVisualTreeService.GetClientByPolicyNumber

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientByPolicyNumber.Request, Messages.VisualTreeService.GetClientByPolicyNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Begin half of the interface's asynchronous pattern for GetClientByPolicyNumber; hidden
        ''' from the editor and throwing on any call.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientByPolicyNumber(ByVal request As Messages.VisualTreeService.GetClientByPolicyNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientByPolicyNumber

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Ignores the IAsyncResult and throws, so there is no way to end an asynchronous
        ''' GetClientByPolicyNumber call here.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientByPolicyNumber(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientByPolicyNumber.Response Implements IVisualTreeService.EndGetClientByPolicyNumber

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Same forwarding shape as the other synchronous operations. The Implements clause, not
        ''' the method name, ties this method to IVisualTreeService.GetClientPolicyByPolicyNumber,
        ''' yet the name is what reaches Execute, so the two should be kept identical.
        ''' </summary>
        Public Function GetClientPolicyByPolicyNumber(ByVal request As Messages.VisualTreeService.GetClientPolicyByPolicyNumber.Request) As Messages.VisualTreeService.GetClientPolicyByPolicyNumber.Response Implements IVisualTreeService.GetClientPolicyByPolicyNumber

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientPolicyByPolicyNumber.Request, Messages.VisualTreeService.GetClientPolicyByPolicyNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Throws NotImplementedException; the request, callback and state arguments are all
        ''' unused.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientPolicyByPolicyNumber(ByVal request As Messages.VisualTreeService.GetClientPolicyByPolicyNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientPolicyByPolicyNumber

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Hidden End method that throws on every call.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientPolicyByPolicyNumber(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientPolicyByPolicyNumber.Response Implements IVisualTreeService.EndGetClientPolicyByPolicyNumber

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Plural "Clients" in the operation name is matched by the GetClientsByAVSClientCode
        ''' message classes used as type arguments. The name reaches Execute exactly as spelled
        ''' here, including the capitalised AVS.
        ''' </summary>
        Public Function GetClientsByAVSClientCode(ByVal request As Messages.VisualTreeService.GetClientsByAVSClientCode.Request) As Messages.VisualTreeService.GetClientsByAVSClientCode.Response Implements IVisualTreeService.GetClientsByAVSClientCode

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientsByAVSClientCode.Request, Messages.VisualTreeService.GetClientsByAVSClientCode.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Asynchronous start for GetClientsByAVSClientCode exists only to complete the interface
        ''' and throws immediately.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientsByAVSClientCode(ByVal request As Messages.VisualTreeService.GetClientsByAVSClientCode.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientsByAVSClientCode

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Throws; no response object is ever produced by this method.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientsByAVSClientCode(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientsByAVSClientCode.Response Implements IVisualTreeService.EndGetClientsByAVSClientCode

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards to Execute under the name "GetClientsPoliciesByAVSClientCode". The request
        ''' object is passed by reference as received, and this method does not copy or alter it.
        ''' </summary>
        Public Function GetClientsPoliciesByAVSClientCode(ByVal request As Messages.VisualTreeService.GetClientsPoliciesByAVSClientCode.Request) As Messages.VisualTreeService.GetClientsPoliciesByAVSClientCode.Response Implements IVisualTreeService.GetClientsPoliciesByAVSClientCode

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientsPoliciesByAVSClientCode.Request, Messages.VisualTreeService.GetClientsPoliciesByAVSClientCode.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden Begin method; it throws before using the callback, so no completion notification
        ''' will ever be raised.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientsPoliciesByAVSClientCode(ByVal request As Messages.VisualTreeService.GetClientsPoliciesByAVSClientCode.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientsPoliciesByAVSClientCode

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Hidden End method for the same operation; it always throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientsPoliciesByAVSClientCode(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientsPoliciesByAVSClientCode.Response Implements IVisualTreeService.EndGetClientsPoliciesByAVSClientCode

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Sends the GetClientsByBillingAcctNumber request through Execute with the name taken from
        ''' this method. The abbreviation "Acct" is part of that name and of the message namespace,
        ''' so both must change together.
        ''' </summary>
        Public Function GetClientsByBillingAcctNumber(ByVal request As Messages.VisualTreeService.GetClientsByBillingAcctNumber.Request) As Messages.VisualTreeService.GetClientsByBillingAcctNumber.Response Implements IVisualTreeService.GetClientsByBillingAcctNumber

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientsByBillingAcctNumber.Request, Messages.VisualTreeService.GetClientsByBillingAcctNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' This attribute has no trailing underscore; Visual Basic allows an implicit line
        ''' continuation after an attribute, so it applies to the function below just as the
        ''' underscored forms elsewhere do.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function BeginGetClientsByBillingAcctNumber(ByVal request As Messages.VisualTreeService.GetClientsByBillingAcctNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientsByBillingAcctNumber

            ' Throws before the callback or state could be used, as in every other Begin method
            ' here.
            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Again relies on implicit line continuation after the attribute; the method throws on
        ''' every call.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)>
        Public Function EndGetClientsByBillingAcctNumber(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientsByBillingAcctNumber.Response Implements IVisualTreeService.EndGetClientsByBillingAcctNumber

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards GetClientsPoliciesByBillingAcctNumber unchanged to Execute with its own message
        ''' pair. No pre-validation or post-processing happens in this class.
        ''' </summary>
        Public Function GetClientsPoliciesByBillingAcctNumber(ByVal request As Messages.VisualTreeService.GetClientsPoliciesByBillingAcctNumber.Request) As Messages.VisualTreeService.GetClientsPoliciesByBillingAcctNumber.Response Implements IVisualTreeService.GetClientsPoliciesByBillingAcctNumber

            Return MyBase.Execute(Of Messages.VisualTreeService.GetClientsPoliciesByBillingAcctNumber.Request, Messages.VisualTreeService.GetClientsPoliciesByBillingAcctNumber.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Required by the interface's asynchronous pattern; any call raises
        ''' NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetClientsPoliciesByBillingAcctNumber(ByVal request As Messages.VisualTreeService.GetClientsPoliciesByBillingAcctNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetClientsPoliciesByBillingAcctNumber

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Never returns a GetClientsPoliciesByBillingAcctNumber response; every invocation throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetClientsPoliciesByBillingAcctNumber(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetClientsPoliciesByBillingAcctNumber.Response Implements IVisualTreeService.EndGetClientsPoliciesByBillingAcctNumber

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Passes the GetNextClientRecords request straight to Execute. Any state needed to move
        ''' between record sets has to travel inside the request and response messages, because this
        ''' proxy keeps no fields of its own.
        ''' </summary>
        Public Function GetNextClientRecords(ByVal request As Messages.VisualTreeService.GetNextClientRecords.Request) As Messages.VisualTreeService.GetNextClientRecords.Response Implements IVisualTreeService.GetNextClientRecords

            Return MyBase.Execute(Of Messages.VisualTreeService.GetNextClientRecords.Request, Messages.VisualTreeService.GetNextClientRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden Begin method for GetNextClientRecords; it throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetNextClientRecords(ByVal request As Messages.VisualTreeService.GetNextClientRecords.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetNextClientRecords

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The IAsyncResult parameter is unused and the method throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetNextClientRecords(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetNextClientRecords.Response Implements IVisualTreeService.EndGetNextClientRecords

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards under the reflected name "GetNextClientPolicyRecords". Like every synchronous
        ''' method here, it holds no local state between calls.
        ''' </summary>
        Public Function GetNextClientPolicyRecords(ByVal request As Messages.VisualTreeService.GetNextClientPolicyRecords.Request) As Messages.VisualTreeService.GetNextClientPolicyRecords.Response Implements IVisualTreeService.GetNextClientPolicyRecords

            Return MyBase.Execute(Of Messages.VisualTreeService.GetNextClientPolicyRecords.Request, Messages.VisualTreeService.GetNextClientPolicyRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Exists only to satisfy IVisualTreeService; it throws before any work.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetNextClientPolicyRecords(ByVal request As Messages.VisualTreeService.GetNextClientPolicyRecords.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetNextClientPolicyRecords

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Throws on every call, so results must come from the synchronous
        ''' GetNextClientPolicyRecords.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetNextClientPolicyRecords(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetNextClientPolicyRecords.Response Implements IVisualTreeService.EndGetNextClientPolicyRecords

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards the request typed to the GetNextClientRecordsByName pair. Whatever
        ''' name-matching data the request carries is passed along untouched.
        ''' </summary>
        Public Function GetNextClientRecordsByName(ByVal request As Messages.VisualTreeService.GetNextClientRecordsByName.Request) As Messages.VisualTreeService.GetNextClientRecordsByName.Response Implements IVisualTreeService.GetNextClientRecordsByName

            Return MyBase.Execute(Of Messages.VisualTreeService.GetNextClientRecordsByName.Request, Messages.VisualTreeService.GetNextClientRecordsByName.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden asynchronous start; unusable, because it throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetNextClientRecordsByName(ByVal request As Messages.VisualTreeService.GetNextClientRecordsByName.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetNextClientRecordsByName

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Hidden asynchronous end; it throws on every call.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetNextClientRecordsByName(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetNextClientRecordsByName.Response Implements IVisualTreeService.EndGetNextClientRecordsByName

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Reflection yields "GetPolicyHistory", which Execute receives with the request. The
        ''' response is returned without change.
        ''' </summary>
        Public Function GetPolicyHistory(ByVal request As Messages.VisualTreeService.GetPolicyHistory.Request) As Messages.VisualTreeService.GetPolicyHistory.Response Implements IVisualTreeService.GetPolicyHistory

            Return MyBase.Execute(Of Messages.VisualTreeService.GetPolicyHistory.Request, Messages.VisualTreeService.GetPolicyHistory.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Begin half of the asynchronous pattern for GetPolicyHistory; it throws immediately.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetPolicyHistory(ByVal request As Messages.VisualTreeService.GetPolicyHistory.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetPolicyHistory

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Ignores its argument and throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetPolicyHistory(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetPolicyHistory.Response Implements IVisualTreeService.EndGetPolicyHistory

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Sends the GetPolicyQuotes request through the shared base helper. This and
        ''' GetPolicyArchivedQuotes below use separate message namespaces and must not share type
        ''' arguments.
        ''' </summary>
        Public Function GetPolicyQuotes(ByVal request As Messages.VisualTreeService.GetPolicyQuotes.Request) As Messages.VisualTreeService.GetPolicyQuotes.Response Implements IVisualTreeService.GetPolicyQuotes

            Return MyBase.Execute(Of Messages.VisualTreeService.GetPolicyQuotes.Request, Messages.VisualTreeService.GetPolicyQuotes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden from IntelliSense, yet still callable by code that names it; such a call throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetPolicyQuotes(ByVal request As Messages.VisualTreeService.GetPolicyQuotes.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetPolicyQuotes

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Always throws, so asynchronous completion of GetPolicyQuotes is unavailable here.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetPolicyQuotes(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetPolicyQuotes.Response Implements IVisualTreeService.EndGetPolicyQuotes

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards GetPolicyArchivedQuotes with its own Request/Response pair and its reflected
        ''' method name.
        ''' </summary>
        Public Function GetPolicyArchivedQuotes(ByVal request As Messages.VisualTreeService.GetPolicyArchivedQuotes.Request) As Messages.VisualTreeService.GetPolicyArchivedQuotes.Response Implements IVisualTreeService.GetPolicyArchivedQuotes

            Return MyBase.Execute(Of Messages.VisualTreeService.GetPolicyArchivedQuotes.Request, Messages.VisualTreeService.GetPolicyArchivedQuotes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Throws before reading the callback or state object.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetPolicyArchivedQuotes(ByVal request As Messages.VisualTreeService.GetPolicyArchivedQuotes.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetPolicyArchivedQuotes

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' The End method throws, so it returns no archived-quote response.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetPolicyArchivedQuotes(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetPolicyArchivedQuotes.Response Implements IVisualTreeService.EndGetPolicyArchivedQuotes

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards GetPolicyTopLevel to Execute. Copying this line for a new operation requires
        ''' changing the two type arguments and the method name, which together decide what Execute
        ''' is asked to run.
        ''' </summary>
        Public Function GetPolicyTopLevel(ByVal request As Messages.VisualTreeService.GetPolicyTopLevel.Request) As Messages.VisualTreeService.GetPolicyTopLevel.Response Implements IVisualTreeService.GetPolicyTopLevel

            Return MyBase.Execute(Of Messages.VisualTreeService.GetPolicyTopLevel.Request, Messages.VisualTreeService.GetPolicyTopLevel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Present for interface completeness; any call throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetPolicyTopLevel(ByVal request As Messages.VisualTreeService.GetPolicyTopLevel.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetPolicyTopLevel

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Throws whatever IAsyncResult is supplied, including Nothing.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetPolicyTopLevel(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetPolicyTopLevel.Response Implements IVisualTreeService.EndGetPolicyTopLevel

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Longest operation name in the class; the full "GetPolicyTopLevelArchivedQuote" string
        ''' reaches Execute through reflection, so it must stay in step with the interface member it
        ''' implements.
        ''' </summary>
        Public Function GetPolicyTopLevelArchivedQuote(ByVal request As Messages.VisualTreeService.GetPolicyTopLevelArchivedQuote.Request) As Messages.VisualTreeService.GetPolicyTopLevelArchivedQuote.Response Implements IVisualTreeService.GetPolicyTopLevelArchivedQuote

            Return MyBase.Execute(Of Messages.VisualTreeService.GetPolicyTopLevelArchivedQuote.Request, Messages.VisualTreeService.GetPolicyTopLevelArchivedQuote.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden Begin method; it throws at once.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetPolicyTopLevelArchivedQuote(ByVal request As Messages.VisualTreeService.GetPolicyTopLevelArchivedQuote.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetPolicyTopLevelArchivedQuote

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Hidden End method; it throws at once.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetPolicyTopLevelArchivedQuote(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetPolicyTopLevelArchivedQuote.Response Implements IVisualTreeService.EndGetPolicyTopLevelArchivedQuote

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards GetPreviousClientRecords like its GetNextClientRecords counterpart, with no
        ''' state held in the proxy; any position between calls must be carried in the messages.
        ''' </summary>
        Public Function GetPreviousClientRecords(ByVal request As Messages.VisualTreeService.GetPreviousClientRecords.Request) As Messages.VisualTreeService.GetPreviousClientRecords.Response Implements IVisualTreeService.GetPreviousClientRecords

            Return MyBase.Execute(Of Messages.VisualTreeService.GetPreviousClientRecords.Request, Messages.VisualTreeService.GetPreviousClientRecords.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Asynchronous start for GetPreviousClientRecords that only throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetPreviousClientRecords(ByVal request As Messages.VisualTreeService.GetPreviousClientRecords.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetPreviousClientRecords

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Never yields a response; every call throws.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetPreviousClientRecords(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetPreviousClientRecords.Response Implements IVisualTreeService.EndGetPreviousClientRecords

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Passes the GetVTreeClaims request and its reflected name to Execute and returns the
        ''' typed response directly.
        ''' </summary>
        Public Function GetVTreeClaims(ByVal request As Messages.VisualTreeService.GetVTreeClaims.Request) As Messages.VisualTreeService.GetVTreeClaims.Response Implements IVisualTreeService.GetVTreeClaims

            Return MyBase.Execute(Of Messages.VisualTreeService.GetVTreeClaims.Request, Messages.VisualTreeService.GetVTreeClaims.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Satisfies IVisualTreeService only; the callback is never called.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetVTreeClaims(ByVal request As Messages.VisualTreeService.GetVTreeClaims.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetVTreeClaims

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Throws for any IAsyncResult.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetVTreeClaims(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetVTreeClaims.Response Implements IVisualTreeService.EndGetVTreeClaims

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Forwards GetVTreeClaimFeatures with its own message pair. As with the other operations,
        ''' no caching or reuse of earlier responses happens in this class.
        ''' </summary>
        Public Function GetVTreeClaimFeatures(ByVal request As Messages.VisualTreeService.GetVTreeClaimFeatures.Request) As Messages.VisualTreeService.GetVTreeClaimFeatures.Response Implements IVisualTreeService.GetVTreeClaimFeatures

            Return MyBase.Execute(Of Messages.VisualTreeService.GetVTreeClaimFeatures.Request, Messages.VisualTreeService.GetVTreeClaimFeatures.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden asynchronous entry point; it throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetVTreeClaimFeatures(ByVal request As Messages.VisualTreeService.GetVTreeClaimFeatures.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetVTreeClaimFeatures

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Hidden asynchronous exit point; it throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetVTreeClaimFeatures(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetVTreeClaimFeatures.Response Implements IVisualTreeService.EndGetVTreeClaimFeatures

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Uses "BillingAccount" spelled out, unlike the "BillingAcctNumber" operations above. The
        ''' name must match both the GetVTreePoliciesByBillingAccount message namespace and the
        ''' interface member exactly.
        ''' </summary>
        Public Function GetVTreePoliciesByBillingAccount(ByVal request As Messages.VisualTreeService.GetVTreePoliciesByBillingAccount.Request) As Messages.VisualTreeService.GetVTreePoliciesByBillingAccount.Response Implements IVisualTreeService.GetVTreePoliciesByBillingAccount

            Return MyBase.Execute(Of Messages.VisualTreeService.GetVTreePoliciesByBillingAccount.Request, Messages.VisualTreeService.GetVTreePoliciesByBillingAccount.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Throws before touching its request, callback or state.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetVTreePoliciesByBillingAccount(ByVal request As Messages.VisualTreeService.GetVTreePoliciesByBillingAccount.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetVTreePoliciesByBillingAccount

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Always throws, so no response is returned.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetVTreePoliciesByBillingAccount(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetVTreePoliciesByBillingAccount.Response Implements IVisualTreeService.EndGetVTreePoliciesByBillingAccount

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Last synchronous operation. It forwards GetPolicyProperties to Execute under its
        ''' reflected name and returns the typed response unchanged.
        ''' </summary>
        Public Function GetPolicyProperties(ByVal request As Messages.VisualTreeService.GetPolicyProperties.Request) As Messages.VisualTreeService.GetPolicyProperties.Response Implements IVisualTreeService.GetPolicyProperties

            Return MyBase.Execute(Of Messages.VisualTreeService.GetPolicyProperties.Request, Messages.VisualTreeService.GetPolicyProperties.Response)(request, System.Reflection.MethodBase.GetCurrentMethod.Name)

        End Function

        ''' <summary>
        ''' Hidden Begin method for GetPolicyProperties; any call throws NotImplementedException.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function BeginGetPolicyProperties(ByVal request As Messages.VisualTreeService.GetPolicyProperties.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult Implements IVisualTreeService.BeginGetPolicyProperties

            Throw New NotImplementedException

        End Function

        ''' <summary>
        ''' Hidden End method for GetPolicyProperties; it throws for every IAsyncResult passed in.
        ''' </summary>
        <EditorBrowsable(EditorBrowsableState.Never)> _
        Public Function EndGetPolicyProperties(ByVal e As System.IAsyncResult) As Messages.VisualTreeService.GetPolicyProperties.Response Implements IVisualTreeService.EndGetPolicyProperties

            Throw New NotImplementedException

        End Function

#End Region

    End Class

End Namespace
