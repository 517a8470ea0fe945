' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): attaching a file, answered from the request without storing it.
Imports Diamond.Common.Objects.Attachments
Imports Diamond.Common.Services.Messages.AttachmentService

Public Class AttachmentService
    Implements IDisposable

    ''' <summary>The attachment the request describes, for the user named in its keys.</summary>
    Public Function AttachFile(ByVal request As AttachFile.Request) As AttachFile.Response
        Dim response As New AttachFile.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim data = request.RequestData
        response.ResponseData.Attachment = New AttachListItem With {.Name = data.FileName, .Description = data.Dscr, .FileBytes = data.AttachData, .UsersId = data.Keys.UsersId,
            .AttachmentTypeId = CShort(data.AttachmentTypeId), .AttachmentTypeCategoryId = CShort(data.AttachmentTypeCategoryId), .IsPrivate = data.IsPrivate}
        response.ResponseData.Success = True
        Return response
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
