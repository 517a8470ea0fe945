' Holds the note actions that can be granted, as string constants. Add, Edit, Delete, ViewPrivate
' and EditUserCategorySelection have the same text as the matching constants in Attachments, so
' the value alone does not identify which class it came from.
Namespace Enums.Authorities
    Public NotInheritable Class Notes
        Public Const ViewPrivate As String = "View Private"
        Public Const Edit As String = "Edit"
        Public Const Append As String = "Append"
        Public Const Delete As String = "Delete"
        Public Const AssignOwnership As String = "Assign Ownership"
        Public Const Add As String = "Add"
        ''' <summary>
        ''' The identifier has a lower-case "on", and the value is "Check on Renewal" with the same
        ''' lower case.
        ''' </summary>
        Public Const CheckonRenewal As String = "Check on Renewal"
        Public Const EditNonOwnedNote As String = "Edit Non-Owned Note"
        Public Const DeleteNonOwnedNote As String = "Delete Non-Owned Note"
        Public Const EditUserCategorySelection As String = "Edit User Category Selection"
        Public Const ShowPrivateCheckboxOnNotes As String = "Show Private Checkbox On Notes"
        Public Const NotesDisplayOverride As String = "Notes Display Override"
    End Class
End Namespace
