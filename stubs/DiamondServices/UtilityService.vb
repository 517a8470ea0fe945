' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): the system date, kept in memory for the process.
Imports Diamond.Common.Services.Messages.UtilityService

Public Class UtilityService
    Implements IDisposable

    ''' <summary>Today until a date is set.</summary>
    Private Shared m_SystemDate As Date = Date.Today

    Public Function GetSystemDate(ByVal request As GetSystemDate.Request) As GetSystemDate.Response
        Dim response As New GetSystemDate.Response
        If ServiceCall.IsAuthorized(response.DiamondValidation) Then response.ResponseData.SystemDate = m_SystemDate
        Return response
    End Function

    ''' <summary>Stores the date part of the given date; an empty date is refused.</summary>
    Public Function SetSystemDate(ByVal request As SetSystemDate.Request) As SetSystemDate.Response
        Dim response As New SetSystemDate.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        If request.RequestData.SystemDate = Date.MinValue Then
            response.DiamondValidation.AddError("A system date is required.")
        Else
            m_SystemDate = request.RequestData.SystemDate.Date
        End If
        Return response
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
