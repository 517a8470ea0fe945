' File manager authority names as string constants, where the exact text, including spacing and
' casing, is each constant's value.
Namespace Enums.Authorities
    Public NotInheritable Class FileManager
        Public Const AllowAccess As String = "Allow Access"
        Public Const DeleteFile As String = "Delete File"
        Public Const MoveFile As String = "Move File"
        Public Const ViewCompletedFiles As String = "View Completed Files"
        Public Const PurgeFiles As String = "Purge Files"
        Public Const UnlockFile As String = "Unlock File"
    End Class
End Namespace
