' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the notes, kept in memory for the process.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Notes
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.NotesService

Public Class NotesService
    Implements INotesService

    Private Shared ReadOnly m_Notes As New List(Of NoteKeyStruct)

    ''' <summary>Keeps the note and hands it back; a request without a note is refused.</summary>
    Public Function SaveNote(ByVal request As SaveNote.Request) As SaveNote.Response Implements INotesService.SaveNote
        Dim response As New SaveNote.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim note = request.RequestData.NoteStruct
        If note Is Nothing Then
            response.DiamondValidation.AddError("A note is required.")
            Return response
        End If
        SyncLock m_Notes
            If Not m_Notes.Contains(note) Then m_Notes.Add(note)
        End SyncLock
        response.ResponseData.NoteStruct = note
        response.ResponseData.Success = True
        Return response
    End Function

    ''' <summary>The notes kept so far, with their count.</summary>
    Public Function LoadNotes(ByVal request As LoadNotes.Request) As LoadNotes.Response Implements INotesService.LoadNotes
        Dim response As New LoadNotes.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim notes As New InsCollection(Of NoteKeyStruct)
        SyncLock m_Notes
            For Each note In m_Notes
                notes.Add(note)
            Next
        End SyncLock
        response.ResponseData.Notes = notes
        response.ResponseData.NotesFound = notes.Count
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function LoadNote(ByVal request As LoadNote.Request) As LoadNote.Response Implements INotesService.LoadNote
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadNote(ByVal request As LoadNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginLoadNote
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadNote(ByVal e As IAsyncResult) As LoadNote.Response Implements INotesService.EndLoadNote
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadNotes(ByVal request As LoadNotes.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginLoadNotes
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadNotes(ByVal e As IAsyncResult) As LoadNotes.Response Implements INotesService.EndLoadNotes
        Throw New NotImplementedException()
    End Function
    Private Function LoadNotesAtThisLevel(ByVal request As LoadNotesAtThisLevel.Request) As LoadNotesAtThisLevel.Response Implements INotesService.LoadNotesAtThisLevel
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadNotesAtThisLevel(ByVal request As LoadNotesAtThisLevel.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginLoadNotesAtThisLevel
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadNotesAtThisLevel(ByVal e As IAsyncResult) As LoadNotesAtThisLevel.Response Implements INotesService.EndLoadNotesAtThisLevel
        Throw New NotImplementedException()
    End Function
    Private Function LoadKeys(ByVal request As LoadKeys.Request) As LoadKeys.Response Implements INotesService.LoadKeys
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadKeys(ByVal request As LoadKeys.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginLoadKeys
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadKeys(ByVal e As IAsyncResult) As LoadKeys.Response Implements INotesService.EndLoadKeys
        Throw New NotImplementedException()
    End Function
    Private Function CanEditNote(ByVal request As CanEditNote.Request) As CanEditNote.Response Implements INotesService.CanEditNote
        Throw New NotImplementedException()
    End Function
    Private Function BeginCanEditNote(ByVal request As CanEditNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginCanEditNote
        Throw New NotImplementedException()
    End Function
    Private Function EndCanEditNote(ByVal e As IAsyncResult) As CanEditNote.Response Implements INotesService.EndCanEditNote
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveNote(ByVal request As SaveNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginSaveNote
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveNote(ByVal e As IAsyncResult) As SaveNote.Response Implements INotesService.EndSaveNote
        Throw New NotImplementedException()
    End Function
    Private Function CreateNote(ByVal request As CreateNote.Request) As CreateNote.Response Implements INotesService.CreateNote
        Throw New NotImplementedException()
    End Function
    Private Function BeginCreateNote(ByVal request As CreateNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginCreateNote
        Throw New NotImplementedException()
    End Function
    Private Function EndCreateNote(ByVal e As IAsyncResult) As CreateNote.Response Implements INotesService.EndCreateNote
        Throw New NotImplementedException()
    End Function
    Private Function DeleteNote(ByVal request As DeleteNote.Request) As DeleteNote.Response Implements INotesService.DeleteNote
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteNote(ByVal request As DeleteNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginDeleteNote
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteNote(ByVal e As IAsyncResult) As DeleteNote.Response Implements INotesService.EndDeleteNote
        Throw New NotImplementedException()
    End Function
    Private Function AssignOwnership(ByVal request As AssignOwnership.Request) As AssignOwnership.Response Implements INotesService.AssignOwnership
        Throw New NotImplementedException()
    End Function
    Private Function BeginAssignOwnership(ByVal request As AssignOwnership.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginAssignOwnership
        Throw New NotImplementedException()
    End Function
    Private Function EndAssignOwnership(ByVal e As IAsyncResult) As AssignOwnership.Response Implements INotesService.EndAssignOwnership
        Throw New NotImplementedException()
    End Function
    Private Function GetNoteCount(ByVal request As GetNoteCount.Request) As GetNoteCount.Response Implements INotesService.GetNoteCount
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetNoteCount(ByVal request As GetNoteCount.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginGetNoteCount
        Throw New NotImplementedException()
    End Function
    Private Function EndGetNoteCount(ByVal e As IAsyncResult) As GetNoteCount.Response Implements INotesService.EndGetNoteCount
        Throw New NotImplementedException()
    End Function
    Private Function ToggleStickyNote(ByVal request As ToggleStickyNote.Request) As ToggleStickyNote.Response Implements INotesService.ToggleStickyNote
        Throw New NotImplementedException()
    End Function
    Private Function BeginToggleStickyNote(ByVal request As ToggleStickyNote.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginToggleStickyNote
        Throw New NotImplementedException()
    End Function
    Private Function EndToggleStickyNote(ByVal e As IAsyncResult) As ToggleStickyNote.Response Implements INotesService.EndToggleStickyNote
        Throw New NotImplementedException()
    End Function
    Private Function GetNoteLevelsForClaim(ByVal request As GetNoteLevelsForClaim.Request) As GetNoteLevelsForClaim.Response Implements INotesService.GetNoteLevelsForClaim
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetNoteLevelsForClaim(ByVal request As GetNoteLevelsForClaim.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult Implements INotesService.BeginGetNoteLevelsForClaim
        Throw New NotImplementedException()
    End Function
    Private Function EndGetNoteLevelsForClaim(ByVal e As IAsyncResult) As GetNoteLevelsForClaim.Response Implements INotesService.EndGetNoteLevelsForClaim
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
