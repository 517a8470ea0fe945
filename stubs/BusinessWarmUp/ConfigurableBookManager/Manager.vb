' Stand-in for the book manager of the business assembly Diamond.Business.ConfigurableBookManager
' (the larger program's server, not rebuilt here): the members the service warm-up calls.
Imports Diamond.Common.Services.Messages.ConfigurableBookService

Public Class Manager
    ''' <summary>The book versions of the process by book type; callers add them.</summary>
    Public Shared ReadOnly Books As New Dictionary(Of Integer, List(Of LoadAvailableVersions.AvailableVersionItem))
    ''' <summary>"bookType:versionId" of every book warmed up, in order.</summary>
    Public Shared ReadOnly WarmedUp As New List(Of String)

    ''' <summary>The versions of the requested book type; none for a type without books.</summary>
    Public Function LoadAvailableVersions(ByVal request As LoadAvailableVersions.Request) As LoadAvailableVersions.Response
        Dim response As New LoadAvailableVersions.Response
        response.ResponseData.AvailableVersions = New Diamond.Common.Objects.InsCollection(Of LoadAvailableVersions.AvailableVersionItem)
        Dim items As List(Of LoadAvailableVersions.AvailableVersionItem) = Nothing
        If Books.TryGetValue(request.RequestData.BookType, items) Then
            For Each item In items
                response.ResponseData.AvailableVersions.Add(item)
            Next
        End If
        Return response
    End Function

    Public Sub WarmUpBookHelper(ByVal versionId As Integer, ByVal bookType As Integer)
        SyncLock WarmedUp
            WarmedUp.Add(bookType & ":" & versionId)
        End SyncLock
    End Sub
End Class
