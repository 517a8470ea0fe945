' Client-side proxy that implements ILookupService by forwarding each synchronous operation to the
' inherited ProxyBase.Execute. Each operation passes its typed request and its own method name,
' which reflection reads at run time, so the operation name that Execute receives always matches
' the method's name. GetBusinessObject gives ProxyBase its target through
' GetBusinessObjectInternal. It fixes the interface type and three string literals, and only the
' method name changes from call to call. Each Begin/End pair that the interface requires throws
' NotImplementedException and is hidden from editor completion, so the synchronous methods are the
' only path that reaches Execute.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.LookupService
Imports System.Reflection

Namespace Global.Diamond.Common.Services.Proxies

''' <summary>
''' Inherits ProxyBase for the shared Execute and GetBusinessObjectInternal plumbing. Implementing
''' ILookupService forces every operation and its Begin/End pair to be declared here, even the ones
''' that only throw.
''' </summary>
Public Class LookupServiceProxy
    Inherits ProxyBase
    Implements ILookupService

    ''' <summary>
    ''' Override that ProxyBase can call with an operation name to get the object serving that
    ''' operation. The generic argument ties the lookup to ILookupService, and the three literals
    ''' stay the same for every call from this proxy. If the target changes, these literals must
    ''' change with it, because nothing else in this class names the target.
    ''' </summary>
    Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
        Return GetBusinessObjectInternal(Of Services.Interfaces.ILookupService) _
            ("LookupService", "Diamond.Services", "Diamond.Services.LookupService", methodName)
    End Function

#Region " LookupByCriteria "

    ''' <summary>
    ''' Synchronous entry point. The caller's request goes to Execute unchanged, with no null check
    ''' here, so any handling of a null or invalid request is left to Execute.
    ''' </summary>
    Public Function LookupByCriteria(ByVal request As LookupByCriteria.Request) As LookupByCriteria.Response _
        Implements ILookupService.LookupByCriteria

        ' In VB, assigning to the function's own name sets the return value. In the Of (...)
        ' type-argument list, the same name resolves to the imported message class instead.
        ' MethodBase.GetCurrentMethod.Name yields "LookupByCriteria" here, so renaming this method
        ' silently changes the operation string sent to Execute.
        LookupByCriteria = _
            Execute(Of LookupByCriteria.Request, LookupByCriteria.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' EditorBrowsableState.Never hides this member from completion lists in consuming projects. It
    ''' exists only because the interface declares an asynchronous Begin/End pattern.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLookupByCriteria(ByVal request As LookupByCriteria.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginLookupByCriteria
        ' Throws at once, so the callback and state in [object] are never used and no IAsyncResult
        ' is produced.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' No IAsyncResult ever comes from the Begin method above, so this End method has nothing to
    ''' complete and throws as well.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndLookupByCriteria(ByVal e As System.IAsyncResult) As LookupByCriteria.Response Implements ILookupService.EndLookupByCriteria
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetLookupParameters "

    ''' <summary>
    ''' The method name and the message class differ here: the request and response types come from
    ''' LookupParameters, but reflection reports "GetLookupParameters". The string Execute receives
    ''' therefore follows the method name, not the message class.
    ''' </summary>
    Public Function GetLookupParameters(ByVal request As LookupParameters.Request) As LookupParameters.Response _
        Implements ILookupService.GetLookupParameters

        ' Execute is called with the LookupParameters request/response pair. Its result becomes
        ' this function's return value through the assignment to GetLookupParameters.
        GetLookupParameters = _
            Execute(Of LookupParameters.Request, LookupParameters.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start for GetLookupParameters. Its bracketed [object] parameter is the
    ''' state argument, escaped because Object is a keyword.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetLookupParameters(ByVal request As LookupParameters.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetLookupParameters
        ' Throws for any input, so callers must use GetLookupParameters synchronously.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Hidden counterpart that throws for any IAsyncResult passed in.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetLookupParameters(ByVal e As System.IAsyncResult) As LookupParameters.Response Implements ILookupService.EndGetLookupParameters
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetAgencyData "

    ''' <summary>
    ''' Forwards GetAgencyData.Request to Execute under the operation name "GetAgencyData" and
    ''' returns whatever Execute produces for it.
    ''' </summary>
    Public Function GetAgencyData(ByVal request As GetAgencyData.Request) As GetAgencyData.Response _
        Implements ILookupService.GetAgencyData

        ' GetCurrentMethod must be evaluated inside this method itself. If this line moved into a
        ' shared helper, reflection would report the helper's name for every operation.
        GetAgencyData = _
            Execute(Of GetAgencyData.Request, GetAgencyData.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Interface-required asynchronous start, hidden from completion. It throws rather than
    ''' starting work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetAgencyData(ByVal request As GetAgencyData.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetAgencyData
        ' Throws immediately, so the callback is never invoked.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any IAsyncResult passed in.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetAgencyData(ByVal e As System.IAsyncResult) As GetAgencyData.Response Implements ILookupService.EndGetAgencyData
        Throw New NotImplementedException()
    End Function

#End Region


#Region " GetAgencyDataForAgencyId "

    ''' <summary>
    ''' Sends the agency-id request variant to Execute under the name "GetAgencyDataForAgencyId".
    ''' Its request and response types differ from GetAgencyData's, even though both names share a
    ''' prefix.
    ''' </summary>
    Public Function GetAgencyDataForAgencyId(ByVal request As GetAgencyDataForAgencyId.Request) As GetAgencyDataForAgencyId.Response _
        Implements ILookupService.GetAgencyDataForAgencyId

        ' The result of Execute is returned unchanged through the function-name assignment.
        GetAgencyDataForAgencyId = _
            Execute(Of GetAgencyDataForAgencyId.Request, GetAgencyDataForAgencyId.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that is never usable.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetAgencyDataForAgencyId(ByVal request As GetAgencyDataForAgencyId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetAgencyDataForAgencyId
        ' Throws regardless of arguments.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws regardless of the IAsyncResult.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetAgencyDataForAgencyId(ByVal e As System.IAsyncResult) As GetAgencyDataForAgencyId.Response Implements ILookupService.EndGetAgencyDataForAgencyId
        Throw New NotImplementedException()
    End Function

#End Region


#Region " GetAgencyData ForCSL "

    ''' <summary>
    ''' Forwards under the operation name "GetAgencyDataForCSL". The region title has a space, but
    ''' only the method name matters for the string sent to Execute.
    ''' </summary>
    Public Function GetAgencyDataForCSL(ByVal request As GetAgencyDataForCSL.Request) As GetAgencyDataForCSL.Response _
        Implements ILookupService.GetAgencyDataForCSL

        ' The operation string comes from reflection, so a rename here changes what Execute
        ' receives.
        GetAgencyDataForCSL = _
            Execute(Of GetAgencyDataForCSL.Request, GetAgencyDataForCSL.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden from completion and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetAgencyDataForCSL(ByVal request As GetAgencyDataForCSL.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetAgencyDataForCSL
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetAgencyDataForCSL(ByVal e As System.IAsyncResult) As GetAgencyDataForCSL.Response Implements ILookupService.EndGetAgencyDataForCSL
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetAgencyDataForCode "

    ''' <summary>
    ''' Agency lookup variant forwarded under the name "GetAgencyDataForCode" with its own
    ''' request/response pair.
    ''' </summary>
    Public Function GetAgencyDataForCode(ByVal request As GetAgencyDataForCode.Request) As GetAgencyDataForCode.Response _
        Implements ILookupService.GetAgencyDataForCode

        ' The return value is set by assigning Execute's result to the function name.
        GetAgencyDataForCode = _
            Execute(Of GetAgencyDataForCode.Request, GetAgencyDataForCode.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetAgencyDataForCode(ByVal request As GetAgencyDataForCode.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetAgencyDataForCode
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetAgencyDataForCode(ByVal e As System.IAsyncResult) As GetAgencyDataForCode.Response Implements ILookupService.EndGetAgencyDataForCode
        Throw New NotImplementedException()
    End Function

#End Region

#Region "LoadToAgency"

    ''' <summary>
    ''' Forwards LoadToAgency under its own name and follows the same Execute path as the read
    ''' operations.
    ''' </summary>
    Public Function LoadToAgency(ByVal request As LoadToAgency.Request) As LoadToAgency.Response _
        Implements ILookupService.LoadToAgency

        ' The request is handed to Execute unchanged.
        LoadToAgency = _
            Execute(Of LoadToAgency.Request, LoadToAgency.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadToAgency(ByVal request As LoadToAgency.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginLoadToAgency
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndLoadToAgency(ByVal e As System.IAsyncResult) As LoadToAgency.Response Implements ILookupService.EndLoadToAgency
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetProducers "

    ''' <summary>
    ''' Forwards under the operation name "GetProducers".
    ''' </summary>
    Public Function GetProducers(ByVal request As GetProducers.Request) As GetProducers.Response _
        Implements ILookupService.GetProducers

        ' The result of Execute becomes the return value.
        GetProducers = _
            Execute(Of GetProducers.Request, GetProducers.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetProducers(ByVal request As GetProducers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetProducers
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetProducers(ByVal e As System.IAsyncResult) As GetProducers.Response Implements ILookupService.EndGetProducers
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetProducersByAgency "

    ''' <summary>
    ''' Forwards under "GetProducersByAgency", which is a different operation string from
    ''' "GetProducers" even though the two names share a prefix.
    ''' </summary>
    Public Function GetProducersByAgency(ByVal request As GetProducersByAgency.Request) As GetProducersByAgency.Response _
        Implements ILookupService.GetProducersByAgency

        ' The request/response pair in the type arguments must belong to this operation's message
        ' class.
        GetProducersByAgency = _
            Execute(Of GetProducersByAgency.Request, GetProducersByAgency.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetProducersByAgency(ByVal request As GetProducersByAgency.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetProducersByAgency
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetProducersByAgency(ByVal e As System.IAsyncResult) As GetProducersByAgency.Response Implements ILookupService.EndGetProducersByAgency
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetProducersByCSLAEff "

    ''' <summary>
    ''' Forwards under the operation name "GetProducersByCSLAEff".
    ''' </summary>
    Public Function GetProducersByCSLAEff(ByVal request As GetProducersByCSLAEff.Request) As GetProducersByCSLAEff.Response _
        Implements ILookupService.GetProducersByCSLAEff

        ' The result of Execute is returned unchanged.
        GetProducersByCSLAEff = _
            Execute(Of GetProducersByCSLAEff.Request, GetProducersByCSLAEff.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetProducersByCSLAEff(ByVal request As GetProducersByCSLAEff.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetProducersByCSLAEff
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetProducersByCSLAEff(ByVal e As System.IAsyncResult) As GetProducersByCSLAEff.Response Implements ILookupService.EndGetProducersByCSLAEff
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetUser "

    ''' <summary>
    ''' Forwards a single-user request under "GetUser". GetUsers below is a separate operation
    ''' string with separate message types.
    ''' </summary>
    Public Function GetUser(ByVal request As GetUser.Request) As GetUser.Response _
        Implements ILookupService.GetUser

        ' The return value comes from the function-name assignment.
        GetUser = _
            Execute(Of GetUser.Request, GetUser.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetUser(ByVal request As GetUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetUser
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetUser(ByVal e As System.IAsyncResult) As GetUser.Response Implements ILookupService.EndGetUser
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetUsers "

    ''' <summary>
    ''' Forwards under the operation name "GetUsers".
    ''' </summary>
    Public Function GetUsers(ByVal request As GetUsers.Request) As GetUsers.Response _
        Implements ILookupService.GetUsers

        ' The request goes to Execute unchanged.
        GetUsers = _
            Execute(Of GetUsers.Request, GetUsers.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetUsers(ByVal request As GetUsers.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetUsers
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetUsers(ByVal e As System.IAsyncResult) As GetUsers.Response Implements ILookupService.EndGetUsers
        Throw New NotImplementedException()
    End Function

#End Region

#Region " UserAgency "

    ''' <summary>
    ''' The region is titled UserAgency, but the operation string sent to Execute is
    ''' "GetUserAgencies", taken from the method name.
    ''' </summary>
    Public Function GetUserAgencies(ByVal request As GetUserAgencies.Request) As GetUserAgencies.Response _
        Implements ILookupService.GetUserAgencies

        ' The result of Execute becomes the return value.
        GetUserAgencies = _
            Execute(Of GetUserAgencies.Request, GetUserAgencies.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetUserAgencies(ByVal request As GetUserAgencies.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetUserAgencies
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetUserAgencies(ByVal e As System.IAsyncResult) As GetUserAgencies.Response Implements ILookupService.EndGetUserAgencies
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetUserAgencyByUser "

    ''' <summary>
    ''' Forwards under the operation name "GetUserAgencyByUser".
    ''' </summary>
    Public Function GetUserAgencyByUser(ByVal request As GetUserAgencyByUser.Request) As GetUserAgencyByUser.Response _
        Implements ILookupService.GetUserAgencyByUser

        ' The request is handed to Execute unchanged.
        GetUserAgencyByUser = _
            Execute(Of GetUserAgencyByUser.Request, GetUserAgencyByUser.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetUserAgencyByUser(ByVal request As GetUserAgencyByUser.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetUserAgencyByUser
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetUserAgencyByUser(ByVal e As System.IAsyncResult) As GetUserAgencyByUser.Response Implements ILookupService.EndGetUserAgencyByUser
        Throw New NotImplementedException()
    End Function

#End Region

#Region " GetCSLA "

    ''' <summary>
    ''' Forwards under the operation name "GetCSLA".
    ''' </summary>
    Public Function GetCSLA(ByVal request As GetCSLA.Request) As GetCSLA.Response _
        Implements ILookupService.GetCSLA

        ' The return value comes from Execute through the function-name assignment.
        GetCSLA = _
            Execute(Of GetCSLA.Request, GetCSLA.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginGetCSLA(ByVal request As GetCSLA.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginGetCSLA
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndGetCSLA(ByVal e As System.IAsyncResult) As GetCSLA.Response Implements ILookupService.EndGetCSLA
        Throw New NotImplementedException()
    End Function

#End Region

#Region " DoProtectionClassSearch "

    ''' <summary>
    ''' Forwards under the operation name "DoProtectionClassSearch".
    ''' </summary>
    Public Function DoProtectionClassSearch(ByVal request As DoProtectionClassSearch.Request) As DoProtectionClassSearch.Response _
        Implements ILookupService.DoProtectionClassSearch

        ' The result of Execute is returned unchanged.
        DoProtectionClassSearch = _
            Execute(Of DoProtectionClassSearch.Request, DoProtectionClassSearch.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDoProtectionClassSearch(ByVal request As DoProtectionClassSearch.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginDoProtectionClassSearch
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndDoProtectionClassSearch(ByVal e As System.IAsyncResult) As DoProtectionClassSearch.Response Implements ILookupService.EndDoProtectionClassSearch
        Throw New NotImplementedException()
    End Function

#End Region

#Region " DoRiskGradeSearch "

    ''' <summary>
    ''' Forwards under "DoRiskGradeSearch". The by-state variant below sends a different operation
    ''' string.
    ''' </summary>
    Public Function DoRiskGradeSearch(ByVal request As DoRiskGradeSearch.Request) As DoRiskGradeSearch.Response _
        Implements ILookupService.DoRiskGradeSearch

        ' The request goes to Execute unchanged.
        DoRiskGradeSearch = _
            Execute(Of DoRiskGradeSearch.Request, DoRiskGradeSearch.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDoRiskGradeSearch(ByVal request As DoRiskGradeSearch.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginDoRiskGradeSearch
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndDoRiskGradeSearch(ByVal e As System.IAsyncResult) As DoRiskGradeSearch.Response Implements ILookupService.EndDoRiskGradeSearch
        Throw New NotImplementedException()
    End Function

#End Region


#Region " DoRiskGradeSearchbyStateId "

    ''' <summary>
    ''' Forwards under "DoRiskGradeSearchbyStateId". Reflection keeps the lowercase "by" exactly as
    ''' the method is spelled.
    ''' </summary>
    Public Function DoRiskGradeSearchbyStateId(ByVal request As DoRiskGradeSearchbyStateId.Request) As DoRiskGradeSearchbyStateId.Response _
        Implements ILookupService.DoRiskGradeSearchbyStateId

        ' Correcting the casing of this method name would change the operation string Execute
        ' receives.
        DoRiskGradeSearchbyStateId = _
            Execute(Of DoRiskGradeSearchbyStateId.Request, DoRiskGradeSearchbyStateId.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginDoRiskGradeSearchbyStateId(ByVal request As DoRiskGradeSearchbyStateId.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginDoRiskGradeSearchbyStateId
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndDoRiskGradeSearchbyStateId(ByVal e As System.IAsyncResult) As DoRiskGradeSearchbyStateId.Response Implements ILookupService.EndDoRiskGradeSearchbyStateId
        Throw New NotImplementedException()
    End Function

#End Region

#Region " CityStateZipCountyLookup "

    ''' <summary>
    ''' Forwards under the operation name "CityStateZipCountyLookup".
    ''' </summary>
    Public Function CityStateZipCountyLookup(ByVal request As CityStateZipCountyLookup.Request) As CityStateZipCountyLookup.Response _
        Implements ILookupService.CityStateZipCountyLookup

        ' The result of Execute becomes the return value.
        CityStateZipCountyLookup = _
            Execute(Of CityStateZipCountyLookup.Request, CityStateZipCountyLookup.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginCityStateZipCountyLookup(ByVal request As CityStateZipCountyLookup.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginCityStateZipCountyLookup
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndCityStateZipCountyLookup(ByVal e As System.IAsyncResult) As CityStateZipCountyLookup.Response Implements ILookupService.EndCityStateZipCountyLookup
        Throw New NotImplementedException()
    End Function

#End Region

#Region " LoadRecentQuickLookupList "

    ''' <summary>
    ''' Forwards under the operation name "LoadRecentQuickLookupList".
    ''' </summary>
    Public Function LoadRecentQuickLookupList(ByVal request As LoadRecentQuickLookupList.Request) As LoadRecentQuickLookupList.Response _
        Implements ILookupService.LoadRecentQuickLookupList

        ' The request is handed to Execute unchanged.
        LoadRecentQuickLookupList = _
            Execute(Of LoadRecentQuickLookupList.Request, LoadRecentQuickLookupList.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden asynchronous start that throws.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginLoadRecentQuickLookupList(ByVal request As LoadRecentQuickLookupList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginLoadRecentQuickLookupList
        ' Throws for any input.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws for any input.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndLoadRecentQuickLookupList(ByVal e As System.IAsyncResult) As LoadRecentQuickLookupList.Response Implements ILookupService.EndLoadRecentQuickLookupList
        Throw New NotImplementedException()
    End Function

#End Region

#Region " QueryForQuickLookupNumber "

    ''' <summary>
    ''' Forwards under "QueryForQuickLookupNumber", the last operation this proxy exposes.
    ''' </summary>
    Public Function QueryForQuickLookupNumber(ByVal request As QueryForQuickLookupNumber.Request) As QueryForQuickLookupNumber.Response _
        Implements ILookupService.QueryForQuickLookupNumber

        ' The return value comes from Execute through the function-name assignment.
        QueryForQuickLookupNumber = _
            Execute(Of QueryForQuickLookupNumber.Request, QueryForQuickLookupNumber.Response)(request, MethodBase.GetCurrentMethod.Name)

    End Function

    ''' <summary>
    ''' Hidden and never starts work.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
    Public Function BeginQueryForQuickLookupNumber(ByVal request As QueryForQuickLookupNumber.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult _
        Implements ILookupService.BeginQueryForQuickLookupNumber
        ' Throws immediately.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws immediately.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(Global.System.ComponentModel.EditorBrowsableState.Never)> _
       Public Function EndQueryForQuickLookupNumber(ByVal e As System.IAsyncResult) As QueryForQuickLookupNumber.Response Implements ILookupService.EndQueryForQuickLookupNumber
        Throw New NotImplementedException()
    End Function

#End Region

End Class

End Namespace
