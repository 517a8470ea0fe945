' Declares the WCF contract for notes. It covers loading one note, a set of notes, only the notes
' at one level, or keys, and checking whether a note may be edited. It also covers creating,
' saving and deleting notes, assigning ownership, counting notes, toggling the sticky flag, and
' listing the note levels for a claim. Each operation takes one Request message and returns one
' Response, and each is also exposed as a Begin/End pair that WCF maps onto the same operation.
' The contract itself imposes no call order, so any sequence, such as checking before saving,
' rests with callers or the implementation.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.NotesService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()> <DataContractFormat()> _
    Public Interface INotesService
        Inherits IServiceBaseWithIDisposable

        ''' <summary>
        ''' The synchronous and asynchronous forms share one wire operation, so changing this
        ''' Request or Response type means changing the Begin and End signatures below to match.
        ''' </summary>
        <OperationContract()>
        Function LoadNote(ByVal request As LoadNote.Request) As LoadNote.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadNote(ByVal request As LoadNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadNote(ByVal e As IAsyncResult) As LoadNote.Response


        <OperationContract()>
        Function LoadNotes(ByVal request As LoadNotes.Request) As LoadNotes.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadNotes(ByVal request As LoadNotes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadNotes(ByVal e As IAsyncResult) As LoadNotes.Response


        <OperationContract()>
        Function LoadNotesAtThisLevel(ByVal request As LoadNotesAtThisLevel.Request) As LoadNotesAtThisLevel.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadNotesAtThisLevel(ByVal request As LoadNotesAtThisLevel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadNotesAtThisLevel(ByVal e As IAsyncResult) As LoadNotesAtThisLevel.Response


        <OperationContract()>
        Function LoadKeys(ByVal request As LoadKeys.Request) As LoadKeys.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadKeys(ByVal request As LoadKeys.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadKeys(ByVal e As IAsyncResult) As LoadKeys.Response

        ''' <summary>
        ''' This check is a separate round trip; nothing in the contract makes SaveNote depend on
        ''' calling it first.
        ''' </summary>
        <OperationContract()>
        Function CanEditNote(ByVal request As CanEditNote.Request) As CanEditNote.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCanEditNote(ByVal request As CanEditNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCanEditNote(ByVal e As IAsyncResult) As CanEditNote.Response

        ''' <summary>
        ''' SaveNote and CreateNote are distinct operations with distinct Request types, so a
        ''' message built for one cannot be sent to the other.
        ''' </summary>
        <OperationContract()>
        Function SaveNote(ByVal request As SaveNote.Request) As SaveNote.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginSaveNote(ByVal request As SaveNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveNote(ByVal e As IAsyncResult) As SaveNote.Response


        <OperationContract()>
        Function CreateNote(ByVal request As CreateNote.Request) As CreateNote.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginCreateNote(ByVal request As CreateNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndCreateNote(ByVal e As IAsyncResult) As CreateNote.Response


        <OperationContract()>
        Function DeleteNote(ByVal request As DeleteNote.Request) As DeleteNote.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginDeleteNote(ByVal request As DeleteNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Like every End method here, this one has no OperationContract attribute; WCF pairs it
        ''' with BeginDeleteNote by name, so the two must be renamed together.
        ''' </summary>
        Function EndDeleteNote(ByVal e As IAsyncResult) As DeleteNote.Response


        <OperationContract()>
        Function AssignOwnership(ByVal request As AssignOwnership.Request) As AssignOwnership.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginAssignOwnership(ByVal request As AssignOwnership.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndAssignOwnership(ByVal e As IAsyncResult) As AssignOwnership.Response

        <OperationContract()>
        Function GetNoteCount(ByVal request As GetNoteCount.Request) As GetNoteCount.Response

        ''' <summary>
        ''' The callback passed here runs when the reply arrives; call EndGetNoteCount from that
        ''' callback, or later, to collect the Response.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNoteCount(ByVal request As GetNoteCount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetNoteCount(ByVal e As IAsyncResult) As GetNoteCount.Response

        <OperationContract()>
        Function ToggleStickyNote(ByVal request As ToggleStickyNote.Request) As ToggleStickyNote.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginToggleStickyNote(ByVal request As ToggleStickyNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndToggleStickyNote(ByVal e As IAsyncResult) As ToggleStickyNote.Response

        <OperationContract()>
        Function GetNoteLevelsForClaim(ByVal request As GetNoteLevelsForClaim.Request) As GetNoteLevelsForClaim.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNoteLevelsForClaim(ByVal request As GetNoteLevelsForClaim.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' If called before the operation completes, End blocks until the reply arrives, and it
        ''' should be called exactly once for each Begin.
        ''' </summary>
        Function EndGetNoteLevelsForClaim(ByVal e As IAsyncResult) As GetNoteLevelsForClaim.Response

    End Interface
End Namespace
