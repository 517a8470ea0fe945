' Part of the stand-in for the business services assembly Diamond.Services (the larger program's
' server, not rebuilt here): attaching a file, answered from the request without storing it.
Imports Diamond.Common.Objects.Attachments
Imports Diamond.Common.Services.Interfaces
Imports Diamond.Common.Services.Messages.AttachmentService

Public Class AttachmentService
    Implements IAttachmentService

    ''' <summary>The attachment the request describes, for the user named in its keys.</summary>
    Public Function AttachFile(ByVal request As AttachFile.Request) As AttachFile.Response Implements IAttachmentService.AttachFile
        Dim response As New AttachFile.Response
        If Not ServiceCall.IsAuthorized(response.DiamondValidation) Then Return response
        Dim data = request.RequestData
        response.ResponseData.Attachment = New AttachListItem With {.Name = data.FileName, .Description = data.Dscr, .FileBytes = data.AttachData, .UsersId = data.Keys.UsersId,
            .AttachmentTypeId = CShort(data.AttachmentTypeId), .AttachmentTypeCategoryId = CShort(data.AttachmentTypeCategoryId), .IsPrivate = data.IsPrivate}
        response.ResponseData.Success = True
        Return response
    End Function

    ' The contract's other members: this stand-in does not answer them.
    Private Function LoadInfo(ByVal request As LoadInfo.Request) As LoadInfo.Response Implements IAttachmentService.LoadInfo
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadInfo(request As LoadInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadInfo
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadInfo(e As IAsyncResult) As LoadInfo.Response Implements IAttachmentService.EndLoadInfo
        Throw New NotImplementedException()
    End Function
    Private Function LoadForList(ByVal request As LoadForList.Request) As LoadForList.Response Implements IAttachmentService.LoadForList
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadForList(request As LoadForList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadForList
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadForList(e As IAsyncResult) As LoadForList.Response Implements IAttachmentService.EndLoadForList
        Throw New NotImplementedException()
    End Function
    Private Function LoadAttachment(ByVal request As LoadAttachment.Request) As LoadAttachment.Response Implements IAttachmentService.LoadAttachment
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadAttachment(request As LoadAttachment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadAttachment
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadAttachment(e As IAsyncResult) As LoadAttachment.Response Implements IAttachmentService.EndLoadAttachment
        Throw New NotImplementedException()
    End Function
    Private Function LoadLetterTemplates(ByVal request As LoadLetterTemplate.Request) As LoadLetterTemplate.Response Implements IAttachmentService.LoadLetterTemplates
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadLetterTemplates(request As LoadLetterTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadLetterTemplates
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadLetterTemplates(e As IAsyncResult) As LoadLetterTemplate.Response Implements IAttachmentService.EndLoadLetterTemplates
        Throw New NotImplementedException()
    End Function
    Private Function BeginAttachFile(request As AttachFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginAttachFile
        Throw New NotImplementedException()
    End Function
    Private Function EndAttachFile(e As IAsyncResult) As AttachFile.Response Implements IAttachmentService.EndAttachFile
        Throw New NotImplementedException()
    End Function
    Private Function GetLetterData(ByVal request As GetLetterData.Request) As GetLetterData.Response Implements IAttachmentService.GetLetterData
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetLetterData(request As GetLetterData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginGetLetterData
        Throw New NotImplementedException()
    End Function
    Private Function EndGetLetterData(e As IAsyncResult) As GetLetterData.Response Implements IAttachmentService.EndGetLetterData
        Throw New NotImplementedException()
    End Function
    Private Function DeleteAttachment(ByVal request As DeleteAttachment.Request) As DeleteAttachment.Response Implements IAttachmentService.DeleteAttachment
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteAttachment(request As DeleteAttachment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginDeleteAttachment
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteAttachment(e As IAsyncResult) As DeleteAttachment.Response Implements IAttachmentService.EndDeleteAttachment
        Throw New NotImplementedException()
    End Function
    Private Function LoadAllExistingTemplates(ByVal request As LoadAllExistingTemplates.Request) As LoadAllExistingTemplates.Response Implements IAttachmentService.LoadAllExistingTemplates
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadAllExistingTemplates(request As LoadAllExistingTemplates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadAllExistingTemplates
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadAllExistingTemplates(e As IAsyncResult) As LoadAllExistingTemplates.Response Implements IAttachmentService.EndLoadAllExistingTemplates
        Throw New NotImplementedException()
    End Function
    Private Function SaveLetterTemplate(ByVal request As SaveLetterTemplate.Request) As SaveLetterTemplate.Response Implements IAttachmentService.SaveLetterTemplate
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveLetterTemplate(request As SaveLetterTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginSaveLetterTemplate
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveLetterTemplate(e As IAsyncResult) As SaveLetterTemplate.Response Implements IAttachmentService.EndSaveLetterTemplate
        Throw New NotImplementedException()
    End Function
    Private Function LoadAvailableTemplateFields(ByVal request As LoadAvailableTemplateFields.Request) As LoadAvailableTemplateFields.Response Implements IAttachmentService.LoadAvailableTemplateFields
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadAvailableTemplateFields(request As LoadAvailableTemplateFields.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadAvailableTemplateFields
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadAvailableTemplateFields(e As IAsyncResult) As LoadAvailableTemplateFields.Response Implements IAttachmentService.EndLoadAvailableTemplateFields
        Throw New NotImplementedException()
    End Function
    Private Function LoadExistingTemplateFields(ByVal request As LoadExistingTemplateFields.Request) As LoadExistingTemplateFields.Response Implements IAttachmentService.LoadExistingTemplateFields
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadExistingTemplateFields(request As LoadExistingTemplateFields.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadExistingTemplateFields
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadExistingTemplateFields(e As IAsyncResult) As LoadExistingTemplateFields.Response Implements IAttachmentService.EndLoadExistingTemplateFields
        Throw New NotImplementedException()
    End Function
    Private Function SaveDocumentData(ByVal request As SaveDocumentData.Request) As SaveDocumentData.Response Implements IAttachmentService.SaveDocumentData
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveDocumentData(request As SaveDocumentData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginSaveDocumentData
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveDocumentData(e As IAsyncResult) As SaveDocumentData.Response Implements IAttachmentService.EndSaveDocumentData
        Throw New NotImplementedException()
    End Function
    Private Function LoadClaimAttachmentList(ByVal request As LoadClaimAttachmentList.Request) As LoadClaimAttachmentList.Response Implements IAttachmentService.LoadClaimAttachmentList
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadClaimAttachmentList(request As LoadClaimAttachmentList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadClaimAttachmentList
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadClaimAttachmentList(e As IAsyncResult) As LoadClaimAttachmentList.Response Implements IAttachmentService.EndLoadClaimAttachmentList
        Throw New NotImplementedException()
    End Function
    Private Function DoesPolicyHaveAttachments(ByVal request As DoesPolicyHaveAttachments.Request) As DoesPolicyHaveAttachments.Response Implements IAttachmentService.DoesPolicyHaveAttachments
        Throw New NotImplementedException()
    End Function
    Private Function BeginDoesPolicyHaveAttachments(request As DoesPolicyHaveAttachments.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginDoesPolicyHaveAttachments
        Throw New NotImplementedException()
    End Function
    Private Function EndDoesPolicyHaveAttachments(e As IAsyncResult) As DoesPolicyHaveAttachments.Response Implements IAttachmentService.EndDoesPolicyHaveAttachments
        Throw New NotImplementedException()
    End Function
    Private Function DeleteWriteLetterDocument(ByVal request As DeleteWriteLetterDocument.Request) As DeleteWriteLetterDocument.Response Implements IAttachmentService.DeleteWriteLetterDocument
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteWriteLetterDocument(request As DeleteWriteLetterDocument.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginDeleteWriteLetterDocument
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteWriteLetterDocument(e As IAsyncResult) As DeleteWriteLetterDocument.Response Implements IAttachmentService.EndDeleteWriteLetterDocument
        Throw New NotImplementedException()
    End Function
    Private Function DeleteWriteLetterTemplate(ByVal request As DeleteWriteLetterTemplate.Request) As DeleteWriteLetterTemplate.Response Implements IAttachmentService.DeleteWriteLetterTemplate
        Throw New NotImplementedException()
    End Function
    Private Function BeginDeleteWriteLetterTemplate(request As DeleteWriteLetterTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginDeleteWriteLetterTemplate
        Throw New NotImplementedException()
    End Function
    Private Function EndDeleteWriteLetterTemplate(e As IAsyncResult) As DeleteWriteLetterTemplate.Response Implements IAttachmentService.EndDeleteWriteLetterTemplate
        Throw New NotImplementedException()
    End Function
    Private Function LoadWriteLetterDocuments(ByVal request As LoadWriteLetterDocuments.Request) As LoadWriteLetterDocuments.Response Implements IAttachmentService.LoadWriteLetterDocuments
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadWriteLetterDocuments(request As LoadWriteLetterDocuments.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadWriteLetterDocuments
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadWriteLetterDocuments(e As IAsyncResult) As LoadWriteLetterDocuments.Response Implements IAttachmentService.EndLoadWriteLetterDocuments
        Throw New NotImplementedException()
    End Function
    Private Function UpdateAttachment(ByVal request As UpdateAttachment.Request) As UpdateAttachment.Response Implements IAttachmentService.UpdateAttachment
        Throw New NotImplementedException()
    End Function
    Private Function BeginUpdateAttachment(request As UpdateAttachment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginUpdateAttachment
        Throw New NotImplementedException()
    End Function
    Private Function EndUpdateAttachment(e As IAsyncResult) As UpdateAttachment.Response Implements IAttachmentService.EndUpdateAttachment
        Throw New NotImplementedException()
    End Function
    Private Function UpdateUserCategories(ByVal request As UpdateUserCategories.Request) As UpdateUserCategories.Response Implements IAttachmentService.UpdateUserCategories
        Throw New NotImplementedException()
    End Function
    Private Function BeginUpdateUserCategories(request As UpdateUserCategories.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginUpdateUserCategories
        Throw New NotImplementedException()
    End Function
    Private Function EndUpdateUserCategories(e As IAsyncResult) As UpdateUserCategories.Response Implements IAttachmentService.EndUpdateUserCategories
        Throw New NotImplementedException()
    End Function
    Private Function LoadAttachmentTypes(ByVal request As LoadAttachmentTypes.Request) As LoadAttachmentTypes.Response Implements IAttachmentService.LoadAttachmentTypes
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadAttachmentTypes(request As LoadAttachmentTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadAttachmentTypes
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadAttachmentTypes(e As IAsyncResult) As LoadAttachmentTypes.Response Implements IAttachmentService.EndLoadAttachmentTypes
        Throw New NotImplementedException()
    End Function
    Private Function SaveAttachmentType(ByVal request As SaveAttachmentType.Request) As SaveAttachmentType.Response Implements IAttachmentService.SaveAttachmentType
        Throw New NotImplementedException()
    End Function
    Private Function BeginSaveAttachmentType(request As SaveAttachmentType.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginSaveAttachmentType
        Throw New NotImplementedException()
    End Function
    Private Function EndSaveAttachmentType(e As IAsyncResult) As SaveAttachmentType.Response Implements IAttachmentService.EndSaveAttachmentType
        Throw New NotImplementedException()
    End Function
    Private Function LoadAttachmentTypesByLevel(ByVal request As LoadAttachmentTypesByLevel.Request) As LoadAttachmentTypesByLevel.Response Implements IAttachmentService.LoadAttachmentTypesByLevel
        Throw New NotImplementedException()
    End Function
    Private Function BeginLoadAttachmentTypesByLevel(request As LoadAttachmentTypesByLevel.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginLoadAttachmentTypesByLevel
        Throw New NotImplementedException()
    End Function
    Private Function EndLoadAttachmentTypesByLevel(e As IAsyncResult) As LoadAttachmentTypesByLevel.Response Implements IAttachmentService.EndLoadAttachmentTypesByLevel
        Throw New NotImplementedException()
    End Function
    Private Function CreateLetter(ByVal request As CreateLetter.Request) As CreateLetter.Response Implements IAttachmentService.CreateLetter
        Throw New NotImplementedException()
    End Function
    Private Function BeginCreateLetter(request As CreateLetter.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginCreateLetter
        Throw New NotImplementedException()
    End Function
    Private Function EndCreateLetter(e As IAsyncResult) As CreateLetter.Response Implements IAttachmentService.EndCreateLetter
        Throw New NotImplementedException()
    End Function
    Private Function GetAttachmentDiaryAutomaticAssignment(ByVal request As GetAttachmentDiaryAutomaticAssignment.Request) As GetAttachmentDiaryAutomaticAssignment.Response Implements IAttachmentService.GetAttachmentDiaryAutomaticAssignment
        Throw New NotImplementedException()
    End Function
    Private Function GetAttachmentLevelsForClaim(ByVal request As GetAttachmentLevelsForClaim.Request) As GetAttachmentLevelsForClaim.Response Implements IAttachmentService.GetAttachmentLevelsForClaim
        Throw New NotImplementedException()
    End Function
    Private Function BeginGetAttachmentLevelsForClaim(ByVal request As GetAttachmentLevelsForClaim.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginGetAttachmentLevelsForClaim
        Throw New NotImplementedException()
    End Function
    Private Function EndGetAttachmentLevelsForClaim(ByVal e As IAsyncResult) As GetAttachmentLevelsForClaim.Response Implements IAttachmentService.EndGetAttachmentLevelsForClaim
        Throw New NotImplementedException()
    End Function
    Private Function MoveAttachments(ByVal request As MoveAttachments.Request) As MoveAttachments.Response Implements IAttachmentService.MoveAttachments
        Throw New NotImplementedException()
    End Function
    Private Function BeginMoveAttachments(ByVal request As MoveAttachments.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements IAttachmentService.BeginMoveAttachments
        Throw New NotImplementedException()
    End Function
    Private Function EndMoveAttachments(ByVal e As IAsyncResult) As MoveAttachments.Response Implements IAttachmentService.EndMoveAttachments
        Throw New NotImplementedException()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
    End Sub

End Class
