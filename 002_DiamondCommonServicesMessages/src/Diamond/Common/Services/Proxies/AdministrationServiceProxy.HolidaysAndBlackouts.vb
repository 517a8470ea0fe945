' Exposes the operations of IAdministrationService as one synchronous method each: holidays,
' hurricane and non-renew blackouts, user client names, negotiation groups, note types, producer
' licensing, reinstatement rules and reinsurance. Every synchronous method only passes its typed
' request to the inherited generic Execute, together with its own name read at run time through
' reflection. The response comes straight back from Execute, so anything beyond that forwarding
' happens inside ProxyBase. The Begin and End members that sit beside most operations only throw
' NotImplementedException, so callers must use the synchronous form. The methods keep no state of
' their own and need no calling order.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AdministrationService

Namespace Global.Diamond.Common.Services.Proxies
Partial Public Class AdministrationServiceProxy
    Inherits ProxyBase
    Implements IAdministrationService

#Region "Holidays"
    ''' <summary>
    ''' Execute takes two type arguments and a string. The type arguments must name this operation's
    ''' own Request and Response pair, because the method returns the second type and its signature
    ''' has to match the interface member named in Implements.
    ''' </summary>
    Public Function LoadHolidays(request As LoadHolidays.Request) As LoadHolidays.Response Implements IAdministrationService.LoadHolidays
        ' GetCurrentMethod().Name evaluates to "LoadHolidays" here, so the operation name Execute
        ' receives is exactly the method's name. Renaming the method changes that string, even
        ' though the interface member it implements keeps its own name.
        Return Execute(Of LoadHolidays.Request, LoadHolidays.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    ''' <summary>
    ''' EditorBrowsableState.Never only hides this member from editor completion lists. Code that
    ''' names it still compiles and reaches the throw below.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadHolidays(request As LoadHolidays.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadHolidays
        ' No IAsyncResult is ever created, so callback and [object] go unused. The parameter name
        ' is bracketed because Object is a Visual Basic keyword.
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' Because the matching Begin call always throws, no IAsyncResult from it can reach this
    ''' method. It throws whatever e holds, including Nothing.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadHolidays(e As IAsyncResult) As LoadHolidays.Response Implements IAdministrationService.EndLoadHolidays
        ' The throw is the whole body, so the declared LoadHolidays.Response type is never
        ' returned from here.
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This is the same forwarding as LoadHolidays, with "SaveHoliday" as the string handed to
    ''' Execute. The request object is passed on unchanged, and this method checks none of its
    ''' contents.
    ''' </summary>
    Public Function SaveHoliday(request As SaveHoliday.Request) As SaveHoliday.Response Implements IAdministrationService.SaveHoliday
        Return Execute(Of SaveHoliday.Request, SaveHoliday.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveHoliday(request As SaveHoliday.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveHoliday
        ' Asynchronous saving is unavailable at this level, so a caller that needs the call off
        ' its own thread must wrap the synchronous SaveHoliday itself.
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveHoliday(e As IAsyncResult) As SaveHoliday.Response Implements IAdministrationService.EndSaveHoliday
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Deletion adds no confirmation and no null check. A request of Nothing goes to Execute as is,
    ''' and what follows is decided there.
    ''' </summary>
    Public Function DeleteHoliday(request As DeleteHoliday.Request) As DeleteHoliday.Response Implements IAdministrationService.DeleteHoliday
        Return Execute(Of DeleteHoliday.Request, DeleteHoliday.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteHoliday(request As DeleteHoliday.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteHoliday
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteHoliday(e As IAsyncResult) As DeleteHoliday.Response Implements IAdministrationService.EndDeleteHoliday
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Hurricane Blackout Dates"

#Region "Get Data Objects"
    ''' <summary>
    ''' Loading blackout dates, counties and zip codes takes three separate calls, each named by its
    ''' own method. Nothing here links them or keeps one result for the next call.
    ''' </summary>
    Public Function LoadHurricaneBlackoutDates(request As LoadHurricaneBlackoutDates.Request) As LoadHurricaneBlackoutDates.Response Implements IAdministrationService.LoadHurricaneBlackoutDates
        Return Execute(Of LoadHurricaneBlackoutDates.Request, LoadHurricaneBlackoutDates.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadHurricaneBlackoutDates(request As LoadHurricaneBlackoutDates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadHurricaneBlackoutDates
        ' Like every Begin member in this file, this one throws before touching its arguments, so
        ' no callback is ever invoked.
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadHurricaneBlackoutDates(e As IAsyncResult) As LoadHurricaneBlackoutDates.Response Implements IAdministrationService.EndLoadHurricaneBlackoutDates
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The string Execute receives here is "LoadHurricaneBlackoutCounties". The counties lookup
    ''' shares no request object with the dates lookup above, so each call must build its own
    ''' request.
    ''' </summary>
    Public Function LoadHurricaneBlackoutCounties(request As LoadHurricaneBlackoutCounties.Request) As LoadHurricaneBlackoutCounties.Response Implements IAdministrationService.LoadHurricaneBlackoutCounties
        Return Execute(Of LoadHurricaneBlackoutCounties.Request, LoadHurricaneBlackoutCounties.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadHurricaneBlackoutCounties(request As LoadHurricaneBlackoutCounties.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadHurricaneBlackoutCounties
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadHurricaneBlackoutCounties(e As IAsyncResult) As LoadHurricaneBlackoutCounties.Response Implements IAdministrationService.EndLoadHurricaneBlackoutCounties
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The zip code lookup follows the same forwarding. Its response type is
    ''' LoadHurricaneBlackoutZipCodes.Response, so the result is typed independently of the counties
    ''' response.
    ''' </summary>
    Public Function LoadHurricaneBlackoutZipCodes(request As LoadHurricaneBlackoutZipCodes.Request) As LoadHurricaneBlackoutZipCodes.Response Implements IAdministrationService.LoadHurricaneBlackoutZipCodes
        Return Execute(Of LoadHurricaneBlackoutZipCodes.Request, LoadHurricaneBlackoutZipCodes.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadHurricaneBlackoutZipCodes(request As LoadHurricaneBlackoutZipCodes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadHurricaneBlackoutZipCodes
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadHurricaneBlackoutZipCodes(e As IAsyncResult) As LoadHurricaneBlackoutZipCodes.Response Implements IAdministrationService.EndLoadHurricaneBlackoutZipCodes
        Throw New NotImplementedException()
    End Function

#End Region

    ''' <summary>
    ''' Save, delete and update for hurricane blackouts each pass a distinct name to Execute:
    ''' "SaveHurricaneBlackoutDates", "DeleteHurricaneBlackoutDates" and
    ''' "UpdateHurricaneBlackoutPolicies". Together with the request type, that string is what tells
    ''' the three apart.
    ''' </summary>
    Public Function SaveHurricaneBlackoutDates(request As SaveHurricaneBlackoutDates.Request) As SaveHurricaneBlackoutDates.Response Implements IAdministrationService.SaveHurricaneBlackoutDates
        Return Execute(Of SaveHurricaneBlackoutDates.Request, SaveHurricaneBlackoutDates.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveHurricaneBlackoutDates(request As SaveHurricaneBlackoutDates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveHurricaneBlackoutDates
        ' Throws at once. The region's save operation can only be reached through the synchronous
        ' method above.
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveHurricaneBlackoutDates(e As IAsyncResult) As SaveHurricaneBlackoutDates.Response Implements IAdministrationService.EndSaveHurricaneBlackoutDates
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Deleting dates is its own call. This proxy does not also trigger
    ''' UpdateHurricaneBlackoutPolicies, so any follow-up on policies needs a separate call by the
    ''' caller.
    ''' </summary>
    Public Function DeleteHurricaneBlackoutDates(request As DeleteHurricaneBlackoutDates.Request) As DeleteHurricaneBlackoutDates.Response Implements IAdministrationService.DeleteHurricaneBlackoutDates
        Return Execute(Of DeleteHurricaneBlackoutDates.Request, DeleteHurricaneBlackoutDates.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteHurricaneBlackoutDates(request As DeleteHurricaneBlackoutDates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteHurricaneBlackoutDates
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteHurricaneBlackoutDates(e As IAsyncResult) As DeleteHurricaneBlackoutDates.Response Implements IAdministrationService.EndDeleteHurricaneBlackoutDates
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Updating blackout policies is forwarded like the others. The request's contents decide what
    ''' is updated, since this method adds nothing to the request.
    ''' </summary>
    Public Function UpdateHurricaneBlackoutPolicies(request As UpdateHurricaneBlackoutPolicies.Request) As UpdateHurricaneBlackoutPolicies.Response Implements IAdministrationService.UpdateHurricaneBlackoutPolicies
        Return Execute(Of UpdateHurricaneBlackoutPolicies.Request, UpdateHurricaneBlackoutPolicies.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginUpdateHurricaneBlackoutPolicies(request As UpdateHurricaneBlackoutPolicies.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginUpdateHurricaneBlackoutPolicies
        ' No asynchronous path exists for the policy update either, so the synchronous method
        ' above is the only way through.
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndUpdateHurricaneBlackoutPolicies(e As IAsyncResult) As UpdateHurricaneBlackoutPolicies.Response Implements IAdministrationService.EndUpdateHurricaneBlackoutPolicies
        Throw New NotImplementedException()
    End Function
#End Region

#Region "Non Renew Blackout Policy"
    ''' <summary>
    ''' Non-renew blackout policies use a singular operation name, "UpdateNonRenewBlackoutPolicy",
    ''' while the hurricane update above is plural. Execute receives each spelling exactly as the
    ''' method is named.
    ''' </summary>
    Public Function UpdateNonRenewBlackoutPolicy(request As UpdateNonRenewBlackoutPolicy.Request) As UpdateNonRenewBlackoutPolicy.Response Implements IAdministrationService.UpdateNonRenewBlackoutPolicy
        Return Execute(Of UpdateNonRenewBlackoutPolicy.Request, UpdateNonRenewBlackoutPolicy.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginUpdateNonRenewBlackoutPolicy(request As UpdateNonRenewBlackoutPolicy.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginUpdateNonRenewBlackoutPolicy
        ' Throws NotImplementedException regardless of the request, just like the other Begin
        ' members.
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndUpdateNonRenewBlackoutPolicy(e As IAsyncResult) As UpdateNonRenewBlackoutPolicy.Response Implements IAdministrationService.EndUpdateNonRenewBlackoutPolicy
        Throw New NotImplementedException()
    End Function
#End Region

    ''' <summary>
    ''' This method sits outside every region but follows the same pattern. Moving it between
    ''' regions, or into another file of the partial class, changes nothing, because only the method
    ''' name reaches Execute.
    ''' </summary>
    Public Function LoadUserClientName(request As LoadUserClientName.Request) As LoadUserClientName.Response Implements IAdministrationService.LoadUserClientName
        Return Execute(Of LoadUserClientName.Request, LoadUserClientName.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadUserClientName(request As LoadUserClientName.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadUserClientName
        ' As elsewhere, the hidden asynchronous entry point for this lookup throws instead of
        ' starting any work.
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadUserClientName(e As IAsyncResult) As LoadUserClientName.Response Implements IAdministrationService.EndLoadUserClientName
        Throw New NotImplementedException()
    End Function


#Region "Negotiation"

    ''' <summary>
    ''' The negotiation operations appear here only as plain synchronous methods, with no Begin or
    ''' End members beside them in this file.
    ''' </summary>
    Public Function LoadNegotiationGroups(request As LoadNegotiationGroups.Request) As LoadNegotiationGroups.Response Implements IAdministrationService.LoadNegotiationGroups
        Return Execute(Of LoadNegotiationGroups.Request, LoadNegotiationGroups.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' LoadNegotiationGroup and LoadNegotiationGroups differ only by the trailing s, so the strings
    ''' passed to Execute differ only there. When editing, keep each method paired with its own
    ''' Request and Response types.
    ''' </summary>
    Public Function LoadNegotiationGroup(request As LoadNegotiationGroup.Request) As LoadNegotiationGroup.Response Implements IAdministrationService.LoadNegotiationGroup
        Return Execute(Of LoadNegotiationGroup.Request, LoadNegotiationGroup.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Saving a group forwards "SaveNegotiationGroup" with the request unchanged. Any identifier
    ''' the response may carry comes from Execute, not from this proxy.
    ''' </summary>
    Public Function SaveNegotiationGroup(request As SaveNegotiationGroup.Request) As SaveNegotiationGroup.Response Implements IAdministrationService.SaveNegotiationGroup
        Return Execute(Of SaveNegotiationGroup.Request, SaveNegotiationGroup.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    ''' <summary>
    ''' Policies of a group are loaded through their own request type. This method does not call
    ''' LoadNegotiationGroup first, so the caller supplies whatever the request needs.
    ''' </summary>
    Public Function LoadNegotiationGroupPolicies(request As LoadNegotiationGroupPolicies.Request) As LoadNegotiationGroupPolicies.Response Implements IAdministrationService.LoadNegotiationGroupPolicies
        Return Execute(Of LoadNegotiationGroupPolicies.Request, LoadNegotiationGroupPolicies.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function

#End Region

#Region "Notes Type"

    ''' <summary>
    ''' The note type name is singular in the method yet uses "Notes" in the plural, and the string
    ''' "LoadNotesType" is passed exactly as spelled. Changing either spelling changes what Execute
    ''' receives.
    ''' </summary>
    Public Function LoadNotesType(request As LoadNotesType.Request) As LoadNotesType.Response Implements IAdministrationService.LoadNotesType
        Return Execute(Of LoadNotesType.Request, LoadNotesType.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadNotesType(request As LoadNotesType.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadNotesType
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadNotesType(e As IAsyncResult) As LoadNotesType.Response Implements IAdministrationService.EndLoadNotesType
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' User categories for note types form a separate operation, "LoadNoteTypeUserCategories",
    ''' whose method name uses "NoteType" rather than "NotesType".
    ''' </summary>
    Public Function LoadNoteTypeUserCategories(request As LoadNoteTypeUserCategories.Request) As LoadNoteTypeUserCategories.Response Implements IAdministrationService.LoadNoteTypeUserCategories
        Return Execute(Of LoadNoteTypeUserCategories.Request, LoadNoteTypeUserCategories.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadNoteTypeUserCategories(request As LoadNoteTypeUserCategories.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadNoteTypeUserCategories
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadNoteTypeUserCategories(e As IAsyncResult) As LoadNoteTypeUserCategories.Response Implements IAdministrationService.EndLoadNoteTypeUserCategories
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Saving a note type forwards the request unchanged, so every value to be saved must already
    ''' be set on it.
    ''' </summary>
    Public Function SaveNotesType(request As SaveNotesType.Request) As SaveNotesType.Response Implements IAdministrationService.SaveNotesType
        Return Execute(Of SaveNotesType.Request, SaveNotesType.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginSaveNotesType(request As SaveNotesType.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveNotesType
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndSaveNotesType(e As IAsyncResult) As SaveNotesType.Response Implements IAdministrationService.EndSaveNotesType
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Deletion of a note type is forwarded like the other deletes, with no local guard on the
    ''' request.
    ''' </summary>
    Public Function DeleteNotesType(request As DeleteNotesType.Request) As DeleteNotesType.Response Implements IAdministrationService.DeleteNotesType
        Return Execute(Of DeleteNotesType.Request, DeleteNotesType.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginDeleteNotesType(request As DeleteNotesType.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteNotesType
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndDeleteNotesType(e As IAsyncResult) As DeleteNotesType.Response Implements IAdministrationService.EndDeleteNotesType
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Producer Licensing"

    ''' <summary>
    ''' The producer licensing operations each forward independently. Loading an agency's producers
    ''' does not feed LoadProducer or AddSelectedProducer here, so the caller carries values between
    ''' them.
    ''' </summary>
    Public Function LoadAgencyProducers(request As LoadAgencyProducers.Request) As LoadAgencyProducers.Response Implements IAdministrationService.LoadAgencyProducers
        Return Execute(Of LoadAgencyProducers.Request, LoadAgencyProducers.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadAgencyProducers(request As LoadAgencyProducers.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadAgencyProducers
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadAgencyProducers(e As IAsyncResult) As LoadAgencyProducers.Response Implements IAdministrationService.EndLoadAgencyProducers
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The method returns CheckForPrimaryContact.Response exactly as Execute yields it. The proxy
    ''' does not turn it into a yes or no value.
    ''' </summary>
    Public Function CheckForPrimaryContact(request As CheckForPrimaryContact.Request) As CheckForPrimaryContact.Response Implements IAdministrationService.CheckForPrimaryContact
        Return Execute(Of CheckForPrimaryContact.Request, CheckForPrimaryContact.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginCheckForPrimaryContact(request As CheckForPrimaryContact.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginCheckForPrimaryContact
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndCheckForPrimaryContact(e As IAsyncResult) As CheckForPrimaryContact.Response Implements IAdministrationService.EndCheckForPrimaryContact
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Adding a producer is forwarded as "AddSelectedProducer". This method does not first run
    ''' CheckForPrimaryContact, so any such ordering is up to the caller.
    ''' </summary>
    Public Function AddSelectedProducer(request As AddSelectedProducer.Request) As AddSelectedProducer.Response Implements IAdministrationService.AddSelectedProducer
        Return Execute(Of AddSelectedProducer.Request, AddSelectedProducer.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginAddSelectedProducer(request As AddSelectedProducer.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginAddSelectedProducer
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndAddSelectedProducer(e As IAsyncResult) As AddSelectedProducer.Response Implements IAdministrationService.EndAddSelectedProducer
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The single-producer lookup passes "LoadProducer" to Execute. It is distinct from
    ''' LoadAgencyProducers, and its response type differs.
    ''' </summary>
    Public Function LoadProducer(request As LoadProducer.Request) As LoadProducer.Response Implements IAdministrationService.LoadProducer
        Return Execute(Of LoadProducer.Request, LoadProducer.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadProducer(request As LoadProducer.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadProducer
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadProducer(e As IAsyncResult) As LoadProducer.Response Implements IAdministrationService.EndLoadProducer
        Throw New NotImplementedException()
    End Function

#End Region

#Region "Reinstatement Rule"

    ''' <summary>
    ''' In this region the Begin and End members carry no EditorBrowsable attribute, so they appear
    ''' in completion lists, yet they throw just like the hidden ones.
    ''' </summary>
    Public Function LoadReinstatementRules(request As LoadReinstatementRules.Request) As LoadReinstatementRules.Response Implements IAdministrationService.LoadReinstatementRules
        Return Execute(Of LoadReinstatementRules.Request, LoadReinstatementRules.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    ''' <summary>
    ''' Visible to editors, but calling it still raises NotImplementedException before any argument
    ''' is read.
    ''' </summary>
    Public Function BeginLoadReinstatementRules(request As LoadReinstatementRules.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinstatementRules
        Throw New NotImplementedException()
    End Function
    ''' <summary>
    ''' Throws for any e, because no matching Begin call ever returns an IAsyncResult.
    ''' </summary>
    Public Function EndLoadReinstatementRules(e As IAsyncResult) As LoadReinstatementRules.Response Implements IAdministrationService.EndLoadReinstatementRules
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Save is plural ("SaveReinstatementRules") while delete is singular
    ''' ("DeleteReinstatementRule"). The operation names follow the method names exactly, so these
    ''' are the spellings Execute sees.
    ''' </summary>
    Public Function SaveReinstatementRules(request As SaveReinstatementRules.Request) As SaveReinstatementRules.Response Implements IAdministrationService.SaveReinstatementRules
        Return Execute(Of SaveReinstatementRules.Request, SaveReinstatementRules.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    Public Function BeginSaveReinstatementRules(request As SaveReinstatementRules.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginSaveReinstatementRules
        Throw New NotImplementedException()
    End Function
    Public Function EndSaveReinstatementRules(e As IAsyncResult) As SaveReinstatementRules.Response Implements IAdministrationService.EndSaveReinstatementRules
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Deleting a single rule is forwarded with its own request type, separate from the plural save
    ''' above.
    ''' </summary>
    Public Function DeleteReinstatementRule(request As DeleteReinstatementRule.Request) As DeleteReinstatementRule.Response Implements IAdministrationService.DeleteReinstatementRule
        Return Execute(Of DeleteReinstatementRule.Request, DeleteReinstatementRule.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    Public Function BeginDeleteReinstatementRule(request As DeleteReinstatementRule.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginDeleteReinstatementRule
        Throw New NotImplementedException()
    End Function
    Public Function EndDeleteReinstatementRule(e As IAsyncResult) As DeleteReinstatementRule.Response Implements IAdministrationService.EndDeleteReinstatementRule
        Throw New NotImplementedException()
    End Function

#End Region

    ''' <summary>
    ''' Reinsurance loading passes "LoadReinsurance" to Execute and returns the typed response
    ''' unchanged.
    ''' </summary>
    Public Function LoadReinsurance(request As LoadReinsurance.Request) As LoadReinsurance.Response Implements IAdministrationService.LoadReinsurance
        Return Execute(Of LoadReinsurance.Request, LoadReinsurance.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadReinsurance(request As LoadReinsurance.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsurance
        Throw New NotImplementedException()
    End Function
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function EndLoadReinsurance(e As IAsyncResult) As LoadReinsurance.Response Implements IAdministrationService.EndLoadReinsurance
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Coverages are loaded by a separate call, "LoadReinsuranceCoverages". Nothing here combines
    ''' its result with LoadReinsurance.
    ''' </summary>
    Public Function LoadReinsuranceCoverages(request As LoadReinsuranceCoverages.Request) As LoadReinsuranceCoverages.Response Implements IAdministrationService.LoadReinsuranceCoverages
        Return Execute(Of LoadReinsuranceCoverages.Request, LoadReinsuranceCoverages.Response)(request, MethodBase.GetCurrentMethod().Name)
    End Function
    ''' <summary>
    ''' Hidden from completion lists like the other Begin members, and it throws on every call.
    ''' </summary>
    <EditorBrowsable(EditorBrowsableState.Never)>
    Public Function BeginLoadReinsuranceCoverages(request As LoadReinsuranceCoverages.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAdministrationService.BeginLoadReinsuranceCoverages
        Throw New NotImplementedException()
    End Function
End Class
End Namespace
