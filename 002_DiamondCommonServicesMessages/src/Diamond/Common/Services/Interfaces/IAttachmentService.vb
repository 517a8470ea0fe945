' Declares the WCF service contract for attachments, letter templates, write-letter documents and
' attachment types. Every operation takes one Request and returns one Response found under
' AttachmentService in the Messages namespace. All but GetAttachmentDiaryAutomaticAssignment
' appear twice: as a synchronous method and as a Begin/End pair marked AsyncPattern. WCF treats
' each pair as the same operation because it strips the Begin prefix to get the operation name. A
' caller using the pair must pass the IAsyncResult that Begin returned to the matching End to
' receive the Response.
#Region " Option"
Option Explicit On
Option Strict On
Option Infer On
Imports Diamond.Common.Services.Messages
#End Region

#Region " Imports"
Imports System.ServiceModel
#End Region

Namespace Global.Diamond.Common.Services.Interfaces

	''' <summary>
	''' DataContractFormat selects the DataContractSerializer for every operation's messages, so
	''' each Request and Response type must be serializable by it.
	''' </summary>
	<ServiceContract()>
	<DataContractFormat()>
	Public Interface IAttachmentService
		Inherits IServiceBaseWithIDisposable

		''' <summary>
		''' This is the synchronous form; its Begin/End twin below shares the operation name
		''' LoadInfo, so a client built on either form reaches the same service operation with the
		''' same messages.
		''' </summary>
		<OperationContract()>
		Function LoadInfo(ByVal request As AttachmentService.LoadInfo.Request) As AttachmentService.LoadInfo.Response

		''' <summary>
		''' AsyncPattern:=True makes this Begin method and the End method after it one asynchronous
		''' operation. callback runs when the call completes. [object] comes back as the
		''' IAsyncResult's AsyncState, which lets the caller tie a completion to its request.
		''' </summary>
		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadInfo(request As AttachmentService.LoadInfo.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		''' <summary>
		''' End methods carry no OperationContract attribute by WCF rule. Renaming one without its
		''' Begin partner breaks the pairing, and WCF rejects the contract when it loads it.
		''' </summary>
		Function EndLoadInfo(e As IAsyncResult) As AttachmentService.LoadInfo.Response

		<OperationContract()>
		Function LoadForList(ByVal request As AttachmentService.LoadForList.Request) As AttachmentService.LoadForList.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadForList(request As AttachmentService.LoadForList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadForList(e As IAsyncResult) As AttachmentService.LoadForList.Response

		<OperationContract()>
		Function LoadAttachment(ByVal request As AttachmentService.LoadAttachment.Request) As AttachmentService.LoadAttachment.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadAttachment(request As AttachmentService.LoadAttachment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadAttachment(e As IAsyncResult) As AttachmentService.LoadAttachment.Response

		''' <summary>
		''' The operation is named LoadLetterTemplates while its messages live under
		''' LoadLetterTemplate. The method name, not the message class, fixes the operation name, so
		''' renaming the method changes the wire contract.
		''' </summary>
		<OperationContract()>
		Function LoadLetterTemplates(ByVal request As AttachmentService.LoadLetterTemplate.Request) As AttachmentService.LoadLetterTemplate.Response

		''' <summary>
		''' The Begin name must keep the synchronous method's name, LoadLetterTemplates, after its
		''' prefix so both forms resolve to one operation.
		''' </summary>
		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadLetterTemplates(request As AttachmentService.LoadLetterTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadLetterTemplates(e As IAsyncResult) As AttachmentService.LoadLetterTemplate.Response

		''' <summary>
		''' Both forms of AttachFile send the same AttachFile.Request, so a field added to that
		''' message reaches the service through either form.
		''' </summary>
		<OperationContract()>
		Function AttachFile(ByVal request As AttachmentService.AttachFile.Request) As AttachmentService.AttachFile.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginAttachFile(request As AttachmentService.AttachFile.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndAttachFile(e As IAsyncResult) As AttachmentService.AttachFile.Response

		<OperationContract()>
		Function GetLetterData(ByVal request As AttachmentService.GetLetterData.Request) As AttachmentService.GetLetterData.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginGetLetterData(request As AttachmentService.GetLetterData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndGetLetterData(e As IAsyncResult) As AttachmentService.GetLetterData.Response

		<OperationContract()>
		Function DeleteAttachment(ByVal request As AttachmentService.DeleteAttachment.Request) As AttachmentService.DeleteAttachment.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginDeleteAttachment(request As AttachmentService.DeleteAttachment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndDeleteAttachment(e As IAsyncResult) As AttachmentService.DeleteAttachment.Response

		''' <summary>
		''' A new operation in this style needs three parts: a synchronous method with
		''' OperationContract, a Begin method with AsyncPattern:=True taking the Request, an
		''' AsyncCallback and a state object, and an unattributed End method returning the Response.
		''' </summary>
		<OperationContract()>
		Function LoadAllExistingTemplates(ByVal request As AttachmentService.LoadAllExistingTemplates.Request) As AttachmentService.LoadAllExistingTemplates.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadAllExistingTemplates(request As AttachmentService.LoadAllExistingTemplates.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadAllExistingTemplates(e As IAsyncResult) As AttachmentService.LoadAllExistingTemplates.Response

		<OperationContract()>
		Function SaveLetterTemplate(ByVal request As AttachmentService.SaveLetterTemplate.Request) As AttachmentService.SaveLetterTemplate.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginSaveLetterTemplate(request As AttachmentService.SaveLetterTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndSaveLetterTemplate(e As IAsyncResult) As AttachmentService.SaveLetterTemplate.Response

		<OperationContract()>
		Function LoadAvailableTemplateFields(ByVal request As AttachmentService.LoadAvailableTemplateFields.Request) As AttachmentService.LoadAvailableTemplateFields.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadAvailableTemplateFields(request As AttachmentService.LoadAvailableTemplateFields.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadAvailableTemplateFields(e As IAsyncResult) As AttachmentService.LoadAvailableTemplateFields.Response

		<OperationContract()>
		Function LoadExistingTemplateFields(ByVal request As AttachmentService.LoadExistingTemplateFields.Request) As AttachmentService.LoadExistingTemplateFields.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadExistingTemplateFields(request As AttachmentService.LoadExistingTemplateFields.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadExistingTemplateFields(e As IAsyncResult) As AttachmentService.LoadExistingTemplateFields.Response

		''' <summary>
		''' SaveDocumentData, like the other save and delete operations, still returns a Response;
		''' callers of the Begin form get it only from the matching End call.
		''' </summary>
		<OperationContract()>
		Function SaveDocumentData(ByVal request As AttachmentService.SaveDocumentData.Request) As AttachmentService.SaveDocumentData.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginSaveDocumentData(request As AttachmentService.SaveDocumentData.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndSaveDocumentData(e As IAsyncResult) As AttachmentService.SaveDocumentData.Response

		<OperationContract()>
		Function LoadClaimAttachmentList(ByVal request As AttachmentService.LoadClaimAttachmentList.Request) As AttachmentService.LoadClaimAttachmentList.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadClaimAttachmentList(request As AttachmentService.LoadClaimAttachmentList.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadClaimAttachmentList(e As IAsyncResult) As AttachmentService.LoadClaimAttachmentList.Response

		''' <summary>
		''' DoesPolicyHaveAttachments returns a Response object rather than a Boolean, keeping the
		''' one-message-in, one-message-out shape of every operation here.
		''' </summary>
		<OperationContract()>
		Function DoesPolicyHaveAttachments(ByVal request As AttachmentService.DoesPolicyHaveAttachments.Request) As AttachmentService.DoesPolicyHaveAttachments.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginDoesPolicyHaveAttachments(request As AttachmentService.DoesPolicyHaveAttachments.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndDoesPolicyHaveAttachments(e As IAsyncResult) As AttachmentService.DoesPolicyHaveAttachments.Response

		<OperationContract()>
		Function DeleteWriteLetterDocument(ByVal request As AttachmentService.DeleteWriteLetterDocument.Request) As AttachmentService.DeleteWriteLetterDocument.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginDeleteWriteLetterDocument(request As AttachmentService.DeleteWriteLetterDocument.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndDeleteWriteLetterDocument(e As IAsyncResult) As AttachmentService.DeleteWriteLetterDocument.Response

		<OperationContract()>
		Function DeleteWriteLetterTemplate(ByVal request As AttachmentService.DeleteWriteLetterTemplate.Request) As AttachmentService.DeleteWriteLetterTemplate.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginDeleteWriteLetterTemplate(request As AttachmentService.DeleteWriteLetterTemplate.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndDeleteWriteLetterTemplate(e As IAsyncResult) As AttachmentService.DeleteWriteLetterTemplate.Response

		<OperationContract()>
		Function LoadWriteLetterDocuments(ByVal request As AttachmentService.LoadWriteLetterDocuments.Request) As AttachmentService.LoadWriteLetterDocuments.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadWriteLetterDocuments(request As AttachmentService.LoadWriteLetterDocuments.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadWriteLetterDocuments(e As IAsyncResult) As AttachmentService.LoadWriteLetterDocuments.Response

		<OperationContract()>
		Function UpdateAttachment(ByVal request As AttachmentService.UpdateAttachment.Request) As AttachmentService.UpdateAttachment.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginUpdateAttachment(request As AttachmentService.UpdateAttachment.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndUpdateAttachment(e As IAsyncResult) As AttachmentService.UpdateAttachment.Response

		<OperationContract()>
		Function UpdateUserCategories(ByVal request As AttachmentService.UpdateUserCategories.Request) As AttachmentService.UpdateUserCategories.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginUpdateUserCategories(request As AttachmentService.UpdateUserCategories.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndUpdateUserCategories(e As IAsyncResult) As AttachmentService.UpdateUserCategories.Response

		<OperationContract()>
		Function LoadAttachmentTypes(ByVal request As AttachmentService.LoadAttachmentTypes.Request) As AttachmentService.LoadAttachmentTypes.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadAttachmentTypes(request As AttachmentService.LoadAttachmentTypes.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadAttachmentTypes(e As IAsyncResult) As AttachmentService.LoadAttachmentTypes.Response

		<OperationContract()>
		Function SaveAttachmentType(ByVal request As AttachmentService.SaveAttachmentType.Request) As AttachmentService.SaveAttachmentType.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginSaveAttachmentType(request As AttachmentService.SaveAttachmentType.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndSaveAttachmentType(e As IAsyncResult) As AttachmentService.SaveAttachmentType.Response

		''' <summary>
		''' LoadAttachmentTypesByLevel is a separate operation from LoadAttachmentTypes with its own
		''' messages, so changing one message type leaves the other operation's wire format
		''' untouched.
		''' </summary>
		<OperationContract()>
		Function LoadAttachmentTypesByLevel(ByVal request As AttachmentService.LoadAttachmentTypesByLevel.Request) As AttachmentService.LoadAttachmentTypesByLevel.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginLoadAttachmentTypesByLevel(request As AttachmentService.LoadAttachmentTypesByLevel.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndLoadAttachmentTypesByLevel(e As IAsyncResult) As AttachmentService.LoadAttachmentTypesByLevel.Response

		<OperationContract()>
		Function CreateLetter(ByVal request As AttachmentService.CreateLetter.Request) As AttachmentService.CreateLetter.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginCreateLetter(request As AttachmentService.CreateLetter.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndCreateLetter(e As IAsyncResult) As AttachmentService.CreateLetter.Response

		''' <summary>
		''' GetAttachmentDiaryAutomaticAssignment is the only operation here with no Begin/End pair,
		''' so callers built on this contract can reach it only synchronously.
		''' </summary>
		<OperationContract()>
		Function GetAttachmentDiaryAutomaticAssignment(ByVal request As AttachmentService.GetAttachmentDiaryAutomaticAssignment.Request) As AttachmentService.GetAttachmentDiaryAutomaticAssignment.Response

		<OperationContract()>
		Function GetAttachmentLevelsForClaim(ByVal request As AttachmentService.GetAttachmentLevelsForClaim.Request) As AttachmentService.GetAttachmentLevelsForClaim.Response

		''' <summary>
		''' The explicit ByVal on this pair changes nothing, because Visual Basic passes parameters
		''' by value when no modifier is given.
		''' </summary>
		<OperationContract(AsyncPattern:=True)>
		Function BeginGetAttachmentLevelsForClaim(ByVal request As AttachmentService.GetAttachmentLevelsForClaim.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		''' <summary>
		''' e is the IAsyncResult returned by BeginGetAttachmentLevelsForClaim. End waits for that
		''' call to finish, then yields its Response or raises the call's exception.
		''' </summary>
		Function EndGetAttachmentLevelsForClaim(ByVal e As IAsyncResult) As AttachmentService.GetAttachmentLevelsForClaim.Response

		''' <summary>
		''' The order of operations in the interface has no effect on the contract, because WCF
		''' identifies operations by name; new operations can be inserted anywhere.
		''' </summary>
		<OperationContract()>
		Function MoveAttachments(ByVal request As AttachmentService.MoveAttachments.Request) As AttachmentService.MoveAttachments.Response

		<OperationContract(AsyncPattern:=True)>
		Function BeginMoveAttachments(ByVal request As AttachmentService.MoveAttachments.Request, callback As AsyncCallback, [object] As Object) As IAsyncResult
		''' <summary>
		''' Implementations must match this signature exactly, returning MoveAttachments.Response,
		''' to satisfy their Implements clause.
		''' </summary>
		Function EndMoveAttachments(ByVal e As IAsyncResult) As AttachmentService.MoveAttachments.Response

	End Interface

End Namespace
