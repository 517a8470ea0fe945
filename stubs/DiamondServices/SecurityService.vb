' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the user look-up.
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.SecurityService
Imports Diamond.Common.Utility

Public Class SecurityService
    Implements IDisposable

    ''' <summary>
    ''' The user the id was handed out to. A call that came over WCF must carry a token the host
    ''' accepted; without one it is refused with the message inspector's error.
    ''' </summary>
    Public Function GetUserById(ByVal request As GetUserById.Request) As GetUserById.Response
        Dim response As New GetUserById.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response

        Dim login As String = UserDirectory.GetLogin(request.RequestData.UsersId)
        If login Is Nothing Then
            response.DiamondValidation.AddError("User " & request.RequestData.UsersId & " was not found.")
        Else
            Dim slash As Integer = login.IndexOf("\"c)
            response.ResponseData.User = New User With {.UsersId = request.RequestData.UsersId, .LoginDomain = login.Substring(0, slash), .LoginName = login.Substring(slash + 1)}
        End If
        Return response
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
