' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the users the stand-in services know, kept in memory for the process.
Imports Diamond.Common.Services

''' <summary>
''' Users are numbered from 1 in the order their login names (domain and name, case ignored) are
''' first seen; a token names the user, type 1 (internal) and is valid for eight hours.
''' </summary>
Friend NotInheritable Class UserDirectory

    Private Shared ReadOnly m_Users As New List(Of String)
    Private Shared ReadOnly m_Lock As New Object

    Private Sub New()
    End Sub

    Public Shared Function GetUsersId(ByVal loginDomain As String, ByVal loginName As String) As Integer
        Dim key As String = (If(loginDomain, "") & "\" & loginName).ToLowerInvariant()
        SyncLock m_Lock
            Dim index As Integer = m_Users.IndexOf(key)
            If index < 0 Then
                m_Users.Add(key)
                index = m_Users.Count - 1
            End If
            Return index + 1
        End SyncLock
    End Function

    ''' <summary>The "domain\name" of a user, or Nothing for an id never handed out.</summary>
    Public Shared Function GetLogin(ByVal usersId As Integer) As String
        SyncLock m_Lock
            If usersId < 1 OrElse usersId > m_Users.Count Then Return Nothing
            Return m_Users(usersId - 1)
        End SyncLock
    End Function

    Public Shared Function CreateToken(ByVal usersId As Integer, ByVal source As Diamond.Common.Enums.Security.BusinessInterfaceSourceType) As DiamondSecurityToken
        Dim now As DateTime = DateTime.Now
        Return New DiamondSecurityToken(Guid.NewGuid().ToString("N"), usersId, 1, 0, now, now.AddHours(8), source)
    End Function

End Class
