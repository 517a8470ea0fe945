' Forwards each notes operation (ownership, edit checks, create, delete, load, save, count, sticky
' toggle, claim levels) to a notes service through the inherited ProxyBase.Execute. Each
' INotesService method wraps its typed Request/Response pair in one Execute call and passes the
' name of the running method. Most operations also have a convenience overload that builds the
' Request from plain arguments, calls that wrapper, and unpacks the Response. Some overloads copy
' counts back through ByRef arguments or merge validation into a caller-supplied
' DiamondValidation. GetBusinessObject is the only ProxyBase override here; it supplies ProxyBase
' with the notes service identifiers and the name of the method being run.
Imports Diamond.Common.Services.Messages
Imports System.ComponentModel
Imports System.Reflection
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Notes
Imports Diamond.Common.Services.Interfaces
Imports AssignOwnershipMessages = Diamond.Common.Services.Messages.NotesService.AssignOwnership
Imports CanEditNoteMessages = Diamond.Common.Services.Messages.NotesService.CanEditNote
Imports CreateNoteMessages = Diamond.Common.Services.Messages.NotesService.CreateNote
Imports DeleteNoteMessages = Diamond.Common.Services.Messages.NotesService.DeleteNote
Imports GetNoteCountMessages = Diamond.Common.Services.Messages.NotesService.GetNoteCount
Imports GetNoteLevelsForClaimMessages = Diamond.Common.Services.Messages.NotesService.GetNoteLevelsForClaim
Imports LoadKeysMessages = Diamond.Common.Services.Messages.NotesService.LoadKeys
Imports LoadNoteMessages = Diamond.Common.Services.Messages.NotesService.LoadNote
Imports LoadNotesMessages = Diamond.Common.Services.Messages.NotesService.LoadNotes
Imports LoadNotesAtThisLevelMessages = Diamond.Common.Services.Messages.NotesService.LoadNotesAtThisLevel
Imports SaveNoteMessages = Diamond.Common.Services.Messages.NotesService.SaveNote
Imports ToggleStickyNoteMessages = Diamond.Common.Services.Messages.NotesService.ToggleStickyNote

Namespace Global.Diamond.Common.Services.Proxies.NotesServices

	''' <summary>
	''' Client-side implementation of INotesService. It holds no fields of its own, so any state
	''' between calls lives in ProxyBase or in the objects callers pass in.
	''' </summary>
	Public Class NotesServiceProxy
		Inherits ProxyBase
		Implements INotesService

#Region " INotesService Implementation "

#Region "Assign Ownership"

		Public Function AssignOwnership(request As AssignOwnershipMessages.Request) As AssignOwnershipMessages.Response Implements INotesService.AssignOwnership
			' MethodBase.GetCurrentMethod().Name yields "AssignOwnership" here, so the operation
			' name sent to Execute comes from the method's own name. Renaming this method would
			' change what is sent, even though the interface mapping through Implements would
			' still compile.
			Return Me.Execute(Of AssignOwnershipMessages.Request, AssignOwnershipMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		''' <summary>
		''' Hidden from IntelliSense by EditorBrowsableState.Never. This Begin/End pair exists to
		''' satisfy INotesService, and calling it throws NotImplementedException, so callers use the
		''' synchronous AssignOwnership instead.
		''' </summary>
		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginAssignOwnership(request As AssignOwnershipMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginAssignOwnership
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndAssignOwnership(e As IAsyncResult) As AssignOwnershipMessages.Response Implements INotesService.EndAssignOwnership
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Convenience overload that takes plain IDs and routes through the interface overload
		''' above, so the operation name sent is still "AssignOwnership". Example:
		''' AssignOwnership(42, 7, v) sends NoteId 42 and UserId 7, merges the service's validation
		''' messages into v, and returns ResponseData.Success.
		''' </summary>
		Public Function AssignOwnership(NoteID As Integer, UserID As Integer, ByRef diamondValidation As DiamondValidation) As Boolean

			' RequestData is written straight after construction, so the Request constructor must
			' create it. The same holds for every overload below.
			Dim request As New AssignOwnershipMessages.Request()
			request.RequestData.NoteId = NoteID
			request.RequestData.UserId = UserID

			Dim response = Me.AssignOwnership(request)

			' Merge runs before the Success flag is read, so the caller's validation object
			' receives the service's messages on both success and failure. Callers should check
			' diamondValidation as well as the Boolean.
			diamondValidation.Merge(response.DiamondValidation)

			Return response.ResponseData.Success

		End Function

#End Region

#Region "Can Edit Note"

		''' <summary>
		''' Same single-Execute pattern as AssignOwnership, with the operation name taken from this
		''' method, "CanEditNote".
		''' </summary>
		Public Function CanEditNote(request As CanEditNoteMessages.Request) As CanEditNoteMessages.Response Implements INotesService.CanEditNote
			Return Me.Execute(Of CanEditNoteMessages.Request, CanEditNoteMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCanEditNote(request As CanEditNoteMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginCanEditNote
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCanEditNote(e As IAsyncResult) As CanEditNoteMessages.Response Implements INotesService.EndCanEditNote
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Returns only ResponseData.Success. This overload does not pass on validation messages,
		''' so a false result does not tell a denied edit apart from a failed call.
		''' </summary>
		Public Function CanEditNote(NoteID As Integer) As Boolean

			Dim request As New CanEditNoteMessages.Request()
			request.RequestData.NoteId = NoteID

			Dim response = Me.CanEditNote(request)

			Return response.ResponseData.Success

		End Function

#End Region

#Region "Create Note"

		''' <summary>
		''' Passes the request to Execute under the name "CreateNote".
		''' </summary>
		Public Function CreateNote(request As CreateNoteMessages.Request) As CreateNoteMessages.Response Implements INotesService.CreateNote
			Return Me.Execute(Of CreateNoteMessages.Request, CreateNoteMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginCreateNote(request As CreateNoteMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginCreateNote
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndCreateNote(e As IAsyncResult) As CreateNoteMessages.Response Implements INotesService.EndCreateNote
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Places the caller's NoteStruct into the request and reports only the Success flag.
		''' NoteStruct is read and sent but not reassigned from the response.
		''' </summary>
		Public Function CreateNote(ByRef NoteStruct As NoteKeyStruct) As Boolean

			Dim request As New CreateNoteMessages.Request()
			request.RequestData.NoteStruct = NoteStruct

			Dim response = Me.CreateNote(request)

			Return response.ResponseData.Success

		End Function

#End Region

#Region "Delete Note"

		''' <summary>
		''' Passes the request to Execute under the name "DeleteNote".
		''' </summary>
		Public Function DeleteNote(request As DeleteNoteMessages.Request) As DeleteNoteMessages.Response Implements INotesService.DeleteNote
			Return Me.Execute(Of DeleteNoteMessages.Request, DeleteNoteMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginDeleteNote(request As DeleteNoteMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginDeleteNote
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndDeleteNote(e As IAsyncResult) As DeleteNoteMessages.Response Implements INotesService.EndDeleteNote
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Sends only the note ID and returns Success. Unlike AssignOwnership and SaveNote, this
		''' overload takes no DiamondValidation to merge into.
		''' </summary>
		Public Function DeleteNote(NoteID As Integer) As Boolean

			Dim request As New DeleteNoteMessages.Request()
			request.RequestData.NoteId = NoteID

			Dim response = Me.DeleteNote(request)

			Return response.ResponseData.Success

		End Function

#End Region

#Region "Load Note"

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadNote(request As LoadNoteMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginLoadNote
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadNote(e As IAsyncResult) As LoadNoteMessages.Response Implements INotesService.EndLoadNote
			Throw New NotImplementedException()
		End Function

		''' <summary>Loads the note data for the given note ID</summary>
		''' <param name="noteId">Note ID</param>
		''' <returns>The Note object</returns>
		Public Function LoadNote(noteId As Integer) As Note

			' The note ID is the only input, and the whole Note from ResponseData is returned to
			' the caller.
			Dim request As New LoadNoteMessages.Request()
			request.RequestData.NoteId = noteId

			Dim response = Me.LoadNote(request)
			Return response.ResponseData.Note

		End Function

		''' <summary>
		''' Sits after its convenience overload, unlike the other regions, but works the same way.
		''' GetCurrentMethod reports "LoadNote" whichever overload the caller started from, because
		''' the Execute call happens inside this method.
		''' </summary>
		Public Function LoadNote(request As LoadNoteMessages.Request) As LoadNoteMessages.Response Implements INotesService.LoadNote

			Return Me.Execute(Of LoadNoteMessages.Request, LoadNoteMessages.Response)(request, MethodBase.GetCurrentMethod().Name)

		End Function

#End Region

#Region "Load Keys"

		''' <summary>
		''' Passes the request to Execute under the name "LoadKeys".
		''' </summary>
		Public Function LoadKeys(request As LoadKeysMessages.Request) As LoadKeysMessages.Response Implements INotesService.LoadKeys
			Return Me.Execute(Of LoadKeysMessages.Request, LoadKeysMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadKeys(request As LoadKeysMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginLoadKeys
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadKeys(e As IAsyncResult) As LoadKeysMessages.Response Implements INotesService.EndLoadKeys
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Unlike the other convenience overloads, this returns the whole Response rather than one
		''' field, so callers can read everything the service put in ResponseData. The key count is
		''' also copied out through nKeysFound.
		''' </summary>
		Public Function LoadKeys(ByRef nKeysFound As Integer, InitialLevelNoteKeyStruct As NoteKeyStruct) As LoadKeysMessages.Response

			Dim request As New LoadKeysMessages.Request()
			' The caller's current count is sent as well as being overwritten afterwards, so the
			' value passed in reaches the service as KeysFound.
			request.RequestData.KeysFound = nKeysFound
			request.RequestData.InitialLevelNoteKeyStruct = InitialLevelNoteKeyStruct

			Dim response = Me.LoadKeys(request)

			' Copies the count back before returning. Example: nKeysFound goes in as 0; if the
			' service reports 5, the caller's variable is 5 after the call.
			nKeysFound = response.ResponseData.KeysFound
			Return response
		End Function

#End Region

#Region "Load Notes"

		''' <summary>
		''' Passes the request to Execute under the name "LoadNotes".
		''' </summary>
		Public Function LoadNotes(request As LoadNotesMessages.Request) As LoadNotesMessages.Response Implements INotesService.LoadNotes
			Return Me.Execute(Of LoadNotesMessages.Request, LoadNotesMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadNotes(request As LoadNotesMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginLoadNotes
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadNotes(e As IAsyncResult) As LoadNotesMessages.Response Implements INotesService.EndLoadNotes
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Reads and writes notesFound in the same way as LoadKeys. Example: 0 is passed in, the
		''' service reports 12, and notesFound becomes 12 alongside the returned collection of
		''' NoteKeyStruct.
		''' </summary>
		Public Function LoadNotes(ByRef notesFound As Integer, loadStruct As LoadNoteStruct, includeSystemGeneratedNotes As Boolean) As InsCollection(Of NoteKeyStruct)

			Dim request As New LoadNotesMessages.Request()
			request.RequestData.NotesFound = notesFound
			request.RequestData.LoadStruct = loadStruct
			request.RequestData.IncludeSystemGeneratedNotes = includeSystemGeneratedNotes

			Dim response = Me.LoadNotes(request)

			notesFound = response.ResponseData.NotesFound
			Return response.ResponseData.Notes

		End Function

		''' <summary>
		''' Two-argument form that never sets IncludeSystemGeneratedNotes. The request therefore
		''' carries whatever value RequestData starts with, not an explicit choice.
		''' </summary>
		Public Function LoadNotes(ByRef nNotesFound As Integer, LoadStruct As LoadNoteStruct) As InsCollection(Of NoteKeyStruct)

			Dim request As New LoadNotesMessages.Request()
			request.RequestData.NotesFound = nNotesFound
			request.RequestData.LoadStruct = LoadStruct

			Dim response = Me.LoadNotes(request)

			' Writes the count back before returning Notes, so the caller's variable is updated
			' even when the collection is then ignored.
			nNotesFound = response.ResponseData.NotesFound
			Return response.ResponseData.Notes

		End Function

#End Region

#Region "Load Notes At This Level"

		''' <summary>
		''' Passes the request to Execute under the name "LoadNotesAtThisLevel", a separate
		''' operation from LoadNotes even though the request fields match.
		''' </summary>
		Public Function LoadNotesAtThisLevel(request As LoadNotesAtThisLevelMessages.Request) As LoadNotesAtThisLevelMessages.Response Implements INotesService.LoadNotesAtThisLevel
			Return Me.Execute(Of LoadNotesAtThisLevelMessages.Request, LoadNotesAtThisLevelMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginLoadNotesAtThisLevel(request As LoadNotesAtThisLevelMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginLoadNotesAtThisLevel
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndLoadNotesAtThisLevel(e As IAsyncResult) As LoadNotesAtThisLevelMessages.Response Implements INotesService.EndLoadNotesAtThisLevel
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Mirrors the three-argument LoadNotes overload field for field. Only the Request/Response
		''' types and the operation name differ.
		''' </summary>
		Public Function LoadNotesAtThisLevel(ByRef notesFound As Integer, loadStruct As LoadNoteStruct, includeSystemGeneratedNotes As Boolean) As InsCollection(Of NoteKeyStruct)

			Dim request As New LoadNotesAtThisLevelMessages.Request()
			request.RequestData.NotesFound = notesFound
			request.RequestData.LoadStruct = loadStruct
			request.RequestData.IncludeSystemGeneratedNotes = includeSystemGeneratedNotes

			Dim response = Me.LoadNotesAtThisLevel(request)

			' notesFound is overwritten from ResponseData, so a count the caller passed in does
			' not survive the call.
			notesFound = response.ResponseData.NotesFound
			Return response.ResponseData.Notes

		End Function

		''' <summary>Loads the note keys for notes at the same level as the current note activity.</summary>
		''' <param name="nNotesFound">Receives the number of notes found</param>
		''' <param name="LoadStruct">Presort values</param>
		''' <returns>A collection of note keys</returns>
		Public Function LoadNotesAtThisLevel(ByRef nNotesFound As Integer, LoadStruct As LoadNoteStruct) As InsCollection(Of NoteKeyStruct)

			' Like the two-argument LoadNotes, IncludeSystemGeneratedNotes is left at the
			' RequestData default.
			Dim request As New LoadNotesAtThisLevelMessages.Request()
			request.RequestData.NotesFound = nNotesFound
			request.RequestData.LoadStruct = LoadStruct

			Dim response = Me.LoadNotesAtThisLevel(request)

			nNotesFound = response.ResponseData.NotesFound
			Return response.ResponseData.Notes

		End Function

#End Region

#Region "Save Note"

		''' <summary>
		''' Passes the request to Execute under the name "SaveNote".
		''' </summary>
		Public Function SaveNote(request As SaveNoteMessages.Request) As SaveNoteMessages.Response Implements INotesService.SaveNote
			Return Me.Execute(Of SaveNoteMessages.Request, SaveNoteMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginSaveNote(request As SaveNoteMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginSaveNote
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndSaveNote(e As IAsyncResult) As SaveNoteMessages.Response Implements INotesService.EndSaveNote
			Throw New NotImplementedException()
		End Function

		''' <summary>
		''' Follows the AssignOwnership pattern: it sends the note, merges the service's validation
		''' into the caller's object, and returns Success. noteStruct is ByRef but is only read
		''' here, so service-side changes to the note are not copied back into it.
		''' </summary>
		Public Function SaveNote(ByRef noteStruct As NoteKeyStruct, ByRef diamondValidation As DiamondValidation) As Boolean

			Dim request As New SaveNoteMessages.Request()
			request.RequestData.NoteStruct = noteStruct

			Dim response = Me.SaveNote(request)

			' Merging before returning lets the caller see validation failures that come with a
			' false Success.
			diamondValidation.Merge(response.DiamondValidation)

			Return response.ResponseData.Success

		End Function

#End Region

#Region "Get Note Count"

		''' <summary>
		''' Only the Request/Response form exists for GetNoteCount, so callers build the request
		''' themselves. The operation name sent is "GetNoteCount".
		''' </summary>
		Public Function GetNoteCount(request As GetNoteCountMessages.Request) As GetNoteCountMessages.Response Implements INotesService.GetNoteCount
			Return Me.Execute(Of GetNoteCountMessages.Request, GetNoteCountMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginGetNoteCount(request As GetNoteCountMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginGetNoteCount
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndGetNoteCount(e As IAsyncResult) As GetNoteCountMessages.Response Implements INotesService.EndGetNoteCount
			Throw New NotImplementedException()
		End Function

#End Region

#Region "Toggle Sticky Note"

		''' <summary>
		''' Only the Request/Response form exists, and the operation name sent is
		''' "ToggleStickyNote".
		''' </summary>
		Public Function ToggleStickyNote(request As ToggleStickyNoteMessages.Request) As ToggleStickyNoteMessages.Response Implements INotesService.ToggleStickyNote
			Return Me.Execute(Of ToggleStickyNoteMessages.Request, ToggleStickyNoteMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginToggleStickyNote(request As ToggleStickyNoteMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginToggleStickyNote
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndToggleStickyNote(e As IAsyncResult) As ToggleStickyNoteMessages.Response Implements INotesService.EndToggleStickyNote
			Throw New NotImplementedException()
		End Function

#End Region

#Region "Get Note Levels For Claim"

		''' <summary>
		''' Only the Request/Response form exists, and the operation name sent is
		''' "GetNoteLevelsForClaim".
		''' </summary>
		Public Function GetNoteLevelsForClaim(request As GetNoteLevelsForClaimMessages.Request) As GetNoteLevelsForClaimMessages.Response Implements INotesService.GetNoteLevelsForClaim
			Return Me.Execute(Of GetNoteLevelsForClaimMessages.Request, GetNoteLevelsForClaimMessages.Response)(request, MethodBase.GetCurrentMethod().Name)
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function BeginGetNoteLevelsForClaim(request As GetNoteLevelsForClaimMessages.Request, callback As AsyncCallback, [Object] As Object) As IAsyncResult Implements INotesService.BeginGetNoteLevelsForClaim
			Throw New NotImplementedException()
		End Function

		<EditorBrowsable(EditorBrowsableState.Never)>
		Public Function EndGetNoteLevelsForClaim(e As IAsyncResult) As GetNoteLevelsForClaimMessages.Response Implements INotesService.EndGetNoteLevelsForClaim
			Throw New NotImplementedException()
		End Function

#End Region

#End Region

#Region " ProxyBase Overrides "

		''' <summary>
		''' ProxyBase supplies methodName and receives back an object typed through INotesService.
		''' The three string arguments fix which notes service this proxy targets; changing any of
		''' them retargets every operation in this class.
		''' </summary>
		Protected Overrides Function GetBusinessObject(methodName As String) As Object
			Return Me.GetBusinessObjectInternal(Of INotesService)(
			  "NotesService",
			  "Diamond.Services",
			  "Diamond.Services.NotesService",
			  methodName
			)
		End Function

#End Region

	End Class

End Namespace
