' Holds the text of each attachment action that can be granted, as string constants, so callers
' refer to an authority by name instead of retyping its exact text.
Namespace Enums.Authorities
    Public NotInheritable Class Attachments
        Public Const Delete As String = "Delete"
        Public Const Edit As String = "Edit"
        Public Const Move As String = "Move"
        Public Const Update As String = "Update"
        Public Const Add As String = "Add"
        Public Const EditUserCategorySelection As String = "Edit User Category Selection"
        Public Const EditAttachmentTypes As String = "Edit Attachment Types"
        ''' <summary>
        ''' "View Private" is also the value of Notes.ViewPrivate, so this text alone does not tell
        ''' the two groups apart.
        ''' </summary>
        Public Const ViewPrivate As String = "View Private"
    End Class
End Namespace
