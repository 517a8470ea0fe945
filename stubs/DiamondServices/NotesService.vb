' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the notes, kept in memory for the process.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Notes
Imports Diamond.Common.Services.Messages.NotesService

Public Class NotesService
    Implements IDisposable

    Private Shared ReadOnly m_Notes As New List(Of NoteKeyStruct)

    ''' <summary>Keeps the note and hands it back; a request without a note is refused.</summary>
    Public Function SaveNote(ByVal request As SaveNote.Request) As SaveNote.Response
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
    Public Function LoadNotes(ByVal request As LoadNotes.Request) As LoadNotes.Response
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

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
