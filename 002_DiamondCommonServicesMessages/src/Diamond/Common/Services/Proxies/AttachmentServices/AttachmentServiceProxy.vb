' Client-side proxy for the attachment service. Each operation takes a typed request message,
' passes it to the inherited Execute together with an operation name, and returns the typed
' response. A few convenience overloads (attach, delete, load info, list) build the request from
' plain arguments, call the matching request overload, and return one field of the response. The
' GetBusinessObject override gives ProxyBase the fixed service, assembly and type strings plus the
' method name. The Begin/End members complete the IAttachmentService contract, are hidden from
' IntelliSense and throw NotImplementedException, so callers of this class use the synchronous
' members.
Imports Diamond.Common.Services.Messages
#Region "Imports directives"

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Attachments

#End Region

Namespace Global.Diamond.Common.Services.Proxies.AttachmentServices

''' <summary>
''' Each interface member is bound by an explicit Implements clause rather than by name. The
''' convenience overloads have no Implements clause and exist only on this class, so code typed as
''' IAttachmentService sees just the request/response forms.
''' </summary>
Public Class AttachmentServiceProxy
    Inherits ProxyBase
    Implements Services.Interfaces.IAttachmentService

    ''' <summary>
    ''' Passes three constant strings and IAttachmentService as the type argument to
    ''' GetBusinessObjectInternal. Only methodName varies from call to call, so editing any of the
    ''' three literals changes the lookup for every name this method receives.
    ''' </summary>
    Protected Overrides Function GetBusinessObject(ByVal methodName As String) As Object
        Return Me.GetBusinessObjectInternal(Of Diamond.Common.Services.Interfaces.IAttachmentService)(
            "AttachmentService",
            "Diamond.Services",
            "Diamond.Services.AttachmentService",
            methodName
            )
    End Function

#Region "Implementation of Diamond.Common.Services.Interfaces.IAttachmentService"

    ''' <summary>
    ''' Wraps the request-based AttachFile for callers holding loose values. Each argument is copied
    ''' onto RequestData one to one, and only the returned attachment item is kept from the
    ''' response. For example, Dscr "Scan", fileName "a.pdf", attachmentTypeId 3, category 1 and
    ''' isPrivate omitted become a request with IsPrivate False.
    ''' </summary>
    Public Function AttachFile(Keys As AttachKeys, Dscr As String, AttachData() As Byte, fileName As String, attachmentTypeId As Integer, AttachmentTypeCategoryId As Integer, Optional isPrivate As Boolean = False) As AttachListItem
        Dim request As New Messages.AttachmentService.AttachFile.Request
        ' A freshly constructed Request must already expose a RequestData object, because these
        ' assignments write through it without creating one.
        request.RequestData.Keys = Keys
        request.RequestData.Dscr = Dscr
        request.RequestData.AttachData = AttachData
        request.RequestData.FileName = fileName
        request.RequestData.AttachmentTypeId = attachmentTypeId
        request.RequestData.AttachmentTypeCategoryId = AttachmentTypeCategoryId
        ' When the caller omits isPrivate, the optional parameter's default of False is what gets
        ' sent.
        request.RequestData.IsPrivate = isPrivate
        ' The argument's type is the Request message, so overload resolution picks the Implements
        ' overload below rather than recursing into this seven-argument method.
        Dim response = Me.AttachFile(request)
        ' The response is read without checks. If Execute returned Nothing, or a response without
        ' ResponseData, this line raises NullReferenceException instead of returning Nothing.
        Return response.ResponseData.Attachment
    End Function

    ''' <summary>
    ''' GetCurrentMethod().Name is evaluated inside this method, so it yields "AttachFile" whether
    ''' the call came from the wrapper above or directly from a caller. That text is what Execute
    ''' receives as the operation name.
    ''' </summary>
    Function AttachFile(request As Messages.AttachmentService.AttachFile.Request) As Messages.AttachmentService.AttachFile.Response Implements Interfaces.IAttachmentService.AttachFile
        Return Me.Execute(Of Messages.AttachmentService.AttachFile.Request, Messages.AttachmentService.AttachFile.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Hidden from editor completion by EditorBrowsableState.Never. Any call throws
    ''' NotImplementedException, so the asynchronous pattern of the interface cannot be used through
    ''' this proxy.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginAttachFile(request As Messages.AttachmentService.AttachFile.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginAttachFile
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Throws like BeginAttachFile. There is never an IAsyncResult from this class to pass to it.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndAttachFile(result As IAsyncResult) As Messages.AttachmentService.AttachFile.Response Implements Interfaces.IAttachmentService.EndAttachFile
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' There is no convenience overload for this operation, so callers build a GetLetterData
    ''' Request themselves and read whatever the Response carries.
    ''' </summary>
    Function GetLetterData(request As Messages.AttachmentService.GetLetterData.Request) As Messages.AttachmentService.GetLetterData.Response Implements Interfaces.IAttachmentService.GetLetterData
        Return Me.Execute(Of Messages.AttachmentService.GetLetterData.Request, Messages.AttachmentService.GetLetterData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Same hidden, throwing shape as every Begin member here. Callers must use GetLetterData
    ''' synchronously.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginGetLetterData(request As Messages.AttachmentService.GetLetterData.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginGetLetterData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndGetLetterData(result As IAsyncResult) As Messages.AttachmentService.GetLetterData.Response Implements Interfaces.IAttachmentService.EndGetLetterData
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Deletes by id through the request overload and reduces the response to its Success flag. For
    ''' Attachment_id 42, the request carries 42 and the caller gets back only True or False, with
    ''' no other response detail.
    ''' </summary>
    Public Function DeleteAttachment(Attachment_id As Integer) As Boolean
        Dim request As New Messages.AttachmentService.DeleteAttachment.Request
        request.RequestData.Attachment_id = Attachment_id
        Dim response = Me.DeleteAttachment(request)
        Return response.ResponseData.Success
    End Function

    ''' <summary>
    ''' The operation name sent is "DeleteAttachment", taken from this method at run time. Renaming
    ''' the method would change what Execute receives.
    ''' </summary>
    Function DeleteAttachment(request As Messages.AttachmentService.DeleteAttachment.Request) As Messages.AttachmentService.DeleteAttachment.Response Implements Interfaces.IAttachmentService.DeleteAttachment
        Return Me.Execute(Of Messages.AttachmentService.DeleteAttachment.Request, Messages.AttachmentService.DeleteAttachment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Throws NotImplementedException, as do the other Begin/End members.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteAttachment(request As Messages.AttachmentService.DeleteAttachment.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginDeleteAttachment
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteAttachment(result As IAsyncResult) As Messages.AttachmentService.DeleteAttachment.Response Implements Interfaces.IAttachmentService.EndDeleteAttachment
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Loads one attachment's details by id. The single item is read from ResponseData.AttachItem,
    ''' a different property name from the Attachment used by AttachFile, so the two wrappers are
    ''' not interchangeable when edited.
    ''' </summary>
    Public Function LoadInfo(attachmentId As Integer) As AttachListItem
        Dim request As New Messages.AttachmentService.LoadInfo.Request
        request.RequestData.AttachmentId = attachmentId
        Dim response = Me.LoadInfo(request)
        Return response.ResponseData.AttachItem
    End Function

    ''' <summary>
    ''' Both LoadInfo overloads end here, so the name sent is "LoadInfo" for either entry point.
    ''' </summary>
    Function LoadInfo(request As Messages.AttachmentService.LoadInfo.Request) As Messages.AttachmentService.LoadInfo.Response Implements Interfaces.IAttachmentService.LoadInfo
        Return Me.Execute(Of Messages.AttachmentService.LoadInfo.Request, Messages.AttachmentService.LoadInfo.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadInfo(request As Messages.AttachmentService.LoadInfo.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadInfo
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadInfo(result As IAsyncResult) As Messages.AttachmentService.LoadInfo.Response Implements Interfaces.IAttachmentService.EndLoadInfo
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' All three LoadForList overloads funnel into this one, which is the only one bound to the
    ''' interface. GetCurrentMethod therefore always reports "LoadForList", whichever overload the
    ''' caller used.
    ''' </summary>
    Function LoadForList(request As Messages.AttachmentService.LoadForList.Request) As Messages.AttachmentService.LoadForList.Response Implements Interfaces.IAttachmentService.LoadForList
        Return Me.Execute(Of Messages.AttachmentService.LoadForList.Request, Messages.AttachmentService.LoadForList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Hidden and throwing. The list can only be loaded synchronously through this class.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadForList(request As Messages.AttachmentService.LoadForList.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadForList
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadForList(result As IAsyncResult) As Messages.AttachmentService.LoadForList.Response Implements Interfaces.IAttachmentService.EndLoadForList
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Declared without an access modifier, which makes a class method Public in Visual Basic. Only
    ''' Keys is set, so UserId keeps whatever value a new Request starts with. This overload and the
    ''' one below can therefore send different requests for the same keys.
    ''' </summary>
    Function LoadForList(keys As AttachKeys) As InsCollection(Of AttachListItem)
        Dim request As New Messages.AttachmentService.LoadForList.Request
        request.RequestData.Keys = keys
        Dim response = Me.LoadForList(request)
        Return response.ResponseData.AttachItems
    End Function

    ''' <summary>
    ''' Same as the keys-only overload but also fills UserId. Both return the AttachItems collection
    ''' from the response as is, without copying or filtering it.
    ''' </summary>
    Public Function LoadForList(keys As AttachKeys, userId As Integer) As Diamond.Common.Objects.InsCollection(Of Diamond.Common.Objects.Attachments.AttachListItem)
        Dim request As New Messages.AttachmentService.LoadForList.Request
        ' The With block writes both properties onto the same RequestData instance, then the
        ' request goes through the Implements overload.
        With request.RequestData
            .Keys = keys
            .UserId = userId
        End With
        Dim response = Me.LoadForList(request)
        Return response.ResponseData.AttachItems
    End Function

    ''' <summary>
    ''' The message types come from the singular LoadLetterTemplate namespace, but the name sent
    ''' comes from this method and is "LoadLetterTemplates". Execute therefore receives the plural
    ''' name, not the message namespace name.
    ''' </summary>
    Function LoadLetterTemplates(request As Messages.AttachmentService.LoadLetterTemplate.Request) As Messages.AttachmentService.LoadLetterTemplate.Response Implements Interfaces.IAttachmentService.LoadLetterTemplates
        Return Me.Execute(Of Messages.AttachmentService.LoadLetterTemplate.Request, Messages.AttachmentService.LoadLetterTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Begin/End for LoadLetterTemplates keep the plural interface names while typing against the
    ''' singular message classes, and both throw.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadLetterTemplates(request As Messages.AttachmentService.LoadLetterTemplate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadLetterTemplates
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadLetterTemplates(result As IAsyncResult) As Messages.AttachmentService.LoadLetterTemplate.Response Implements Interfaces.IAttachmentService.EndLoadLetterTemplates
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' A pure pass-through with no wrapper. The generic arguments must name the LoadAttachment
    ''' Request and Response pair, or the call will not compile against this signature.
    ''' </summary>
    Function LoadAttachment(request As Messages.AttachmentService.LoadAttachment.Request) As Messages.AttachmentService.LoadAttachment.Response Implements Interfaces.IAttachmentService.LoadAttachment
        Return Me.Execute(Of Messages.AttachmentService.LoadAttachment.Request, Messages.AttachmentService.LoadAttachment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Hidden and throwing, like the other asynchronous members.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAttachment(request As Messages.AttachmentService.LoadAttachment.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadAttachment
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAttachment(result As IAsyncResult) As Messages.AttachmentService.LoadAttachment.Response Implements Interfaces.IAttachmentService.EndLoadAttachment
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The request is forwarded unchanged with the operation name "LoadAllExistingTemplates".
    ''' Nothing here inspects or filters the returned templates.
    ''' </summary>
    Function LoadAllExistingTemplates(request As Messages.AttachmentService.LoadAllExistingTemplates.Request) As Messages.AttachmentService.LoadAllExistingTemplates.Response Implements Interfaces.IAttachmentService.LoadAllExistingTemplates
        Return Me.Execute(Of Messages.AttachmentService.LoadAllExistingTemplates.Request, Messages.AttachmentService.LoadAllExistingTemplates.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAllExistingTemplates(request As Messages.AttachmentService.LoadAllExistingTemplates.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadAllExistingTemplates
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAllExistingTemplates(result As IAsyncResult) As Messages.AttachmentService.LoadAllExistingTemplates.Response Implements Interfaces.IAttachmentService.EndLoadAllExistingTemplates
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards a SaveLetterTemplate request. Whatever the template content is, it travels inside
    ''' the request object, and this proxy adds nothing to it.
    ''' </summary>
    Function SaveLetterTemplate(request As Messages.AttachmentService.SaveLetterTemplate.Request) As Messages.AttachmentService.SaveLetterTemplate.Response Implements Interfaces.IAttachmentService.SaveLetterTemplate
        Return Me.Execute(Of Messages.AttachmentService.SaveLetterTemplate.Request, Messages.AttachmentService.SaveLetterTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveLetterTemplate(request As Messages.AttachmentService.SaveLetterTemplate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginSaveLetterTemplate
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveLetterTemplate(result As IAsyncResult) As Messages.AttachmentService.SaveLetterTemplate.Response Implements Interfaces.IAttachmentService.EndSaveLetterTemplate
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' The name sent is "LoadAvailableTemplateFields". Its Begin member below names its callback
    ''' type without the System qualifier used elsewhere, which refers to the same AsyncCallback
    ''' type.
    ''' </summary>
    Function LoadAvailableTemplateFields(request As Messages.AttachmentService.LoadAvailableTemplateFields.Request) As Messages.AttachmentService.LoadAvailableTemplateFields.Response Implements Interfaces.IAttachmentService.LoadAvailableTemplateFields
        Return Me.Execute(Of Messages.AttachmentService.LoadAvailableTemplateFields.Request, Messages.AttachmentService.LoadAvailableTemplateFields.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAvailableTemplateFields(request As Messages.AttachmentService.LoadAvailableTemplateFields.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadAvailableTemplateFields
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAvailableTemplateFields(asyncResult As IAsyncResult) As Messages.AttachmentService.LoadAvailableTemplateFields.Response Implements Interfaces.IAttachmentService.EndLoadAvailableTemplateFields
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Differs from LoadAvailableTemplateFields only in its message pair and the name sent,
    ''' "LoadExistingTemplateFields". The two must not share message types.
    ''' </summary>
    Function LoadExistingTemplateFields(request As Messages.AttachmentService.LoadExistingTemplateFields.Request) As Messages.AttachmentService.LoadExistingTemplateFields.Response Implements Interfaces.IAttachmentService.LoadExistingTemplateFields
        Return Me.Execute(Of Messages.AttachmentService.LoadExistingTemplateFields.Request, Messages.AttachmentService.LoadExistingTemplateFields.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadExistingTemplateFields(request As Messages.AttachmentService.LoadExistingTemplateFields.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadExistingTemplateFields
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadExistingTemplateFields(result As IAsyncResult) As Messages.AttachmentService.LoadExistingTemplateFields.Response Implements Interfaces.IAttachmentService.EndLoadExistingTemplateFields
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards SaveDocumentData unchanged. Any document payload inside the request is passed by
    ''' reference to Execute, not copied by this method.
    ''' </summary>
    Function SaveDocumentData(request As Messages.AttachmentService.SaveDocumentData.Request) As Messages.AttachmentService.SaveDocumentData.Response Implements Interfaces.IAttachmentService.SaveDocumentData
        Return Me.Execute(Of Messages.AttachmentService.SaveDocumentData.Request, Messages.AttachmentService.SaveDocumentData.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveDocumentData(request As Messages.AttachmentService.SaveDocumentData.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginSaveDocumentData
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveDocumentData(result As IAsyncResult) As Messages.AttachmentService.SaveDocumentData.Response Implements Interfaces.IAttachmentService.EndSaveDocumentData
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Claim attachment listing has no plain-argument overload, unlike LoadForList. Callers fill
    ''' the LoadClaimAttachmentList Request directly.
    ''' </summary>
    Function LoadClaimAttachmentList(request As Messages.AttachmentService.LoadClaimAttachmentList.Request) As Messages.AttachmentService.LoadClaimAttachmentList.Response Implements Interfaces.IAttachmentService.LoadClaimAttachmentList
        Return Me.Execute(Of Messages.AttachmentService.LoadClaimAttachmentList.Request, Messages.AttachmentService.LoadClaimAttachmentList.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadClaimAttachmentList(request As Messages.AttachmentService.LoadClaimAttachmentList.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadClaimAttachmentList
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadClaimAttachmentList(result As IAsyncResult) As Messages.AttachmentService.LoadClaimAttachmentList.Response Implements Interfaces.IAttachmentService.EndLoadClaimAttachmentList
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Even a yes/no query goes through the full request/response pair here. Callers read the
    ''' answer from the Response themselves, since no Boolean wrapper exists as it does for
    ''' DeleteAttachment.
    ''' </summary>
    Function DoesPolicyHaveAttachments(request As Messages.AttachmentService.DoesPolicyHaveAttachments.Request) As Messages.AttachmentService.DoesPolicyHaveAttachments.Response Implements Interfaces.IAttachmentService.DoesPolicyHaveAttachments
        Return Me.Execute(Of Messages.AttachmentService.DoesPolicyHaveAttachments.Request, Messages.AttachmentService.DoesPolicyHaveAttachments.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDoesPolicyHaveAttachments(request As Messages.AttachmentService.DoesPolicyHaveAttachments.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginDoesPolicyHaveAttachments
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDoesPolicyHaveAttachments(result As IAsyncResult) As Messages.AttachmentService.DoesPolicyHaveAttachments.Response Implements Interfaces.IAttachmentService.EndDoesPolicyHaveAttachments
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Sends "DeleteWriteLetterDocument". This is a separate operation from DeleteAttachment and
    ''' DeleteWriteLetterTemplate, each with its own message types.
    ''' </summary>
    Function DeleteWriteLetterDocument(request As Messages.AttachmentService.DeleteWriteLetterDocument.Request) As Messages.AttachmentService.DeleteWriteLetterDocument.Response Implements Interfaces.IAttachmentService.DeleteWriteLetterDocument
        Return Me.Execute(Of Messages.AttachmentService.DeleteWriteLetterDocument.Request, Messages.AttachmentService.DeleteWriteLetterDocument.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteWriteLetterDocument(request As Messages.AttachmentService.DeleteWriteLetterDocument.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginDeleteWriteLetterDocument
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteWriteLetterDocument(result As IAsyncResult) As Messages.AttachmentService.DeleteWriteLetterDocument.Response Implements Interfaces.IAttachmentService.EndDeleteWriteLetterDocument
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Sends "DeleteWriteLetterTemplate". Its request and response types are distinct from the
    ''' document-deleting operation above.
    ''' </summary>
    Function DeleteWriteLetterTemplate(request As Messages.AttachmentService.DeleteWriteLetterTemplate.Request) As Messages.AttachmentService.DeleteWriteLetterTemplate.Response Implements Interfaces.IAttachmentService.DeleteWriteLetterTemplate
        Return Me.Execute(Of Messages.AttachmentService.DeleteWriteLetterTemplate.Request, Messages.AttachmentService.DeleteWriteLetterTemplate.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginDeleteWriteLetterTemplate(request As Messages.AttachmentService.DeleteWriteLetterTemplate.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginDeleteWriteLetterTemplate
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndDeleteWriteLetterTemplate(result As IAsyncResult) As Messages.AttachmentService.DeleteWriteLetterTemplate.Response Implements Interfaces.IAttachmentService.EndDeleteWriteLetterTemplate
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards LoadWriteLetterDocuments. As with the other pass-throughs, a Nothing request is
    ''' handed to Execute as is, because this method adds no checks.
    ''' </summary>
    Function LoadWriteLetterDocuments(request As Messages.AttachmentService.LoadWriteLetterDocuments.Request) As Messages.AttachmentService.LoadWriteLetterDocuments.Response Implements Interfaces.IAttachmentService.LoadWriteLetterDocuments
        Return Me.Execute(Of Messages.AttachmentService.LoadWriteLetterDocuments.Request, Messages.AttachmentService.LoadWriteLetterDocuments.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadWriteLetterDocuments(request As Messages.AttachmentService.LoadWriteLetterDocuments.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadWriteLetterDocuments
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadWriteLetterDocuments(result As IAsyncResult) As Messages.AttachmentService.LoadWriteLetterDocuments.Response Implements Interfaces.IAttachmentService.EndLoadWriteLetterDocuments
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' UpdateAttachment has no convenience overload. Changes to an existing attachment are
    ''' expressed entirely in the caller-built Request.
    ''' </summary>
    Function UpdateAttachment(request As Messages.AttachmentService.UpdateAttachment.Request) As Messages.AttachmentService.UpdateAttachment.Response Implements Interfaces.IAttachmentService.UpdateAttachment
        Return Me.Execute(Of Messages.AttachmentService.UpdateAttachment.Request, Messages.AttachmentService.UpdateAttachment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginUpdateAttachment(request As Messages.AttachmentService.UpdateAttachment.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginUpdateAttachment
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndUpdateAttachment(result As IAsyncResult) As Messages.AttachmentService.UpdateAttachment.Response Implements Interfaces.IAttachmentService.EndUpdateAttachment
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards UpdateUserCategories with the run-time method name. The user and category details
    ''' live only in the request message.
    ''' </summary>
    Function UpdateUserCategories(request As Messages.AttachmentService.UpdateUserCategories.Request) As Messages.AttachmentService.UpdateUserCategories.Response Implements Interfaces.IAttachmentService.UpdateUserCategories
        Return Me.Execute(Of Messages.AttachmentService.UpdateUserCategories.Request, Messages.AttachmentService.UpdateUserCategories.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginUpdateUserCategories(request As Messages.AttachmentService.UpdateUserCategories.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginUpdateUserCategories
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndUpdateUserCategories(result As IAsyncResult) As Messages.AttachmentService.UpdateUserCategories.Response Implements Interfaces.IAttachmentService.EndUpdateUserCategories
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Sends "LoadAttachmentTypes". The by-level variant further down is a separate operation with
    ''' its own message pair, not an overload of this one.
    ''' </summary>
    Function LoadAttachmentTypes(request As Messages.AttachmentService.LoadAttachmentTypes.Request) As Messages.AttachmentService.LoadAttachmentTypes.Response Implements Interfaces.IAttachmentService.LoadAttachmentTypes
        Return Me.Execute(Of Messages.AttachmentService.LoadAttachmentTypes.Request, Messages.AttachmentService.LoadAttachmentTypes.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAttachmentTypes(request As Messages.AttachmentService.LoadAttachmentTypes.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadAttachmentTypes
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAttachmentTypes(result As IAsyncResult) As Messages.AttachmentService.LoadAttachmentTypes.Response Implements Interfaces.IAttachmentService.EndLoadAttachmentTypes
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Forwards SaveAttachmentType unchanged and returns Execute's response directly.
    ''' </summary>
    Function SaveAttachmentType(request As Messages.AttachmentService.SaveAttachmentType.Request) As Messages.AttachmentService.SaveAttachmentType.Response Implements Interfaces.IAttachmentService.SaveAttachmentType
        Return Me.Execute(Of Messages.AttachmentService.SaveAttachmentType.Request, Messages.AttachmentService.SaveAttachmentType.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginSaveAttachmentType(request As Messages.AttachmentService.SaveAttachmentType.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginSaveAttachmentType
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndSaveAttachmentType(result As IAsyncResult) As Messages.AttachmentService.SaveAttachmentType.Response Implements Interfaces.IAttachmentService.EndSaveAttachmentType
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Sends "LoadAttachmentTypesByLevel". Any level filter is carried in the request, since this
    ''' method takes no other input.
    ''' </summary>
    Function LoadAttachmentTypesByLevel(request As Messages.AttachmentService.LoadAttachmentTypesByLevel.Request) As Messages.AttachmentService.LoadAttachmentTypesByLevel.Response Implements Interfaces.IAttachmentService.LoadAttachmentTypesByLevel
        Return Me.Execute(Of Messages.AttachmentService.LoadAttachmentTypesByLevel.Request, Messages.AttachmentService.LoadAttachmentTypesByLevel.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginLoadAttachmentTypesByLevel(request As Messages.AttachmentService.LoadAttachmentTypesByLevel.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult Implements Interfaces.IAttachmentService.BeginLoadAttachmentTypesByLevel
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndLoadAttachmentTypesByLevel(result As IAsyncResult) As Messages.AttachmentService.LoadAttachmentTypesByLevel.Response Implements Interfaces.IAttachmentService.EndLoadAttachmentTypesByLevel
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Unlike most operations here, this passes the literal "CreateLetter" and calls Execute
    ''' without Me, which resolves to the same inherited member. Renaming this method would leave
    ''' the literal unchanged, whereas members using GetCurrentMethod would send their new name.
    ''' </summary>
    Public Function CreateLetter(request As Messages.AttachmentService.CreateLetter.Request) As Messages.AttachmentService.CreateLetter.Response Implements Interfaces.IAttachmentService.CreateLetter
        Return Execute(Of Messages.AttachmentService.CreateLetter.Request, Messages.AttachmentService.CreateLetter.Response)(request, "CreateLetter")
    End Function

    ''' <summary>
    ''' Begin/End for CreateLetter are hidden and throw, so CreateLetter is reachable only
    ''' synchronously.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginCreateLetter(request As Messages.AttachmentService.CreateLetter.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAttachmentService.BeginCreateLetter
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndCreateLetter(result As System.IAsyncResult) As Messages.AttachmentService.CreateLetter.Response Implements Interfaces.IAttachmentService.EndCreateLetter
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' This operation uses GetCurrentMethod and has no Begin/End counterparts defined in this
    ''' class, unlike every other operation here.
    ''' </summary>
    Public Function GetAttachmentDiaryAutomaticAssignment(request As Messages.AttachmentService.GetAttachmentDiaryAutomaticAssignment.Request) As Messages.AttachmentService.GetAttachmentDiaryAutomaticAssignment.Response Implements Interfaces.IAttachmentService.GetAttachmentDiaryAutomaticAssignment
        Return Me.Execute(Of Messages.AttachmentService.GetAttachmentDiaryAutomaticAssignment.Request, Messages.AttachmentService.GetAttachmentDiaryAutomaticAssignment.Response)(request, System.Reflection.MethodBase.GetCurrentMethod().Name)
    End Function

    ''' <summary>
    ''' Passes the literal "GetAttachmentLevelsForClaim", so the name sent is fixed in code rather
    ''' than read from the method.
    ''' </summary>
    Public Function GetAttachmentLevelsForClaim(request As Messages.AttachmentService.GetAttachmentLevelsForClaim.Request) As Messages.AttachmentService.GetAttachmentLevelsForClaim.Response Implements Interfaces.IAttachmentService.GetAttachmentLevelsForClaim
        Return Execute(Of Messages.AttachmentService.GetAttachmentLevelsForClaim.Request, Messages.AttachmentService.GetAttachmentLevelsForClaim.Response)(request, "GetAttachmentLevelsForClaim")
    End Function

    ''' <summary>
    ''' Hidden and throwing. The claim levels can only be fetched through the synchronous member.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginGetAttachmentLevelsForClaim(request As Messages.AttachmentService.GetAttachmentLevelsForClaim.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAttachmentService.BeginGetAttachmentLevelsForClaim
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndGetAttachmentLevelsForClaim(result As System.IAsyncResult) As Messages.AttachmentService.GetAttachmentLevelsForClaim.Response Implements Interfaces.IAttachmentService.EndGetAttachmentLevelsForClaim
        Throw New NotImplementedException()
    End Function

    ''' <summary>
    ''' Passes the literal "MoveAttachments". Which attachments move and where is carried entirely
    ''' by the request.
    ''' </summary>
    Public Function MoveAttachments(request As Messages.AttachmentService.MoveAttachments.Request) As Messages.AttachmentService.MoveAttachments.Response Implements Interfaces.IAttachmentService.MoveAttachments
        Return Execute(Of Messages.AttachmentService.MoveAttachments.Request, Messages.AttachmentService.MoveAttachments.Response)(request, "MoveAttachments")
    End Function

    ''' <summary>
    ''' Hidden and throwing, like the other Begin members. EndMoveAttachments below behaves the same
    ''' way.
    ''' </summary>
    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function BeginMoveAttachments(request As Messages.AttachmentService.MoveAttachments.Request, callback As System.AsyncCallback, [object] As Object) As System.IAsyncResult Implements Interfaces.IAttachmentService.BeginMoveAttachments
        Throw New NotImplementedException()
    End Function

    <System.ComponentModel.EditorBrowsable(System.ComponentModel.EditorBrowsableState.Never)>
    Public Function EndMoveAttachments(result As System.IAsyncResult) As Messages.AttachmentService.MoveAttachments.Response Implements Interfaces.IAttachmentService.EndMoveAttachments
        Throw New NotImplementedException()
    End Function


#End Region

End Class

End Namespace
