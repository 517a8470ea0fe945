Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.PortalService
Imports Diamond.Common.Services.Messages.ContactService
Imports Diamond.Common.Services.Messages.FAQService
Imports Diamond.Common.Services.Messages.PortalService.FileManager
Imports Diamond.Common.Services.Messages.PortalService.Article

Namespace Global.Diamond.Common.Services.Interfaces
    ''' <summary>
    ''' Message types come from five imported namespaces, so every unqualified name here must be
    ''' unique across all of them. A same-named type added to two of them makes the reference
    ''' ambiguous and breaks compilation.
    ''' </summary>
    <ServiceContract(), DataContractFormat()>
    Public Interface IPortalService
        Inherits IServiceBaseWithIDisposable


#Region "Article"

        ''' <summary>
        ''' Method and message names differ here: LoadArticleTypes uses ArticleTypeLoad, and
        ''' SaveArticlePriorityTypes below uses SaveArticlePriorities. Clients see the method names,
        ''' so those are the names that must not change.
        ''' </summary>
        <OperationContract()>
        Function LoadArticleTypes(ByVal request As ArticleTypeLoad.Request) As ArticleTypeLoad.Response

        ''' <summary>
        ''' Every operation has the same shape: one request object in and one response object out,
        ''' both named under the same qualifier. A new field therefore goes into that message type,
        ''' and this signature stays as it is.
        ''' </summary>
        <OperationContract()>
        Function LoadArticlesByType(ByVal request As LoadArticlesByType.Request) As LoadArticlesByType.Response

        ''' <summary>
        ''' Each delete here is its own request-reply call. The contract does not tie DeleteArticle
        ''' to SaveArticles or to the type operations, so a client that needs several of them must
        ''' call them in order itself.
        ''' </summary>
        <OperationContract()>
        Function DeleteArticle(ByVal request As DeleteArticle.Request) As DeleteArticle.Response

        <OperationContract()>
        Function SaveArticles(ByVal request As SaveArticles.Request) As SaveArticles.Response

        <OperationContract()>
        Function DeleteArticleType(ByVal request As DeleteArticleType.Request) As DeleteArticleType.Response

        <OperationContract()>
        Function SaveArticleTypes(ByVal request As SaveArticleTypes.Request) As SaveArticleTypes.Response

        <OperationContract()>
        Function SaveArticlePriorityTypes(ByVal request As SaveArticlePriorities.Request) As SaveArticlePriorities.Response

        <OperationContract()>
        Function LoadArticlePriorityTypes(ByVal request As ArticlePriorityLoad.Request) As ArticlePriorityLoad.Response

#End Region

        ''' <summary>
        ''' Placing this outside the Article region changes nothing. #Region only groups source for
        ''' the editor and has no effect on the compiled contract or its actions.
        ''' </summary>
        <OperationContract()>
        Function LoadArticles(ByVal request As ArticleLoad.Request) As ArticleLoad.Response

#Region "Contact"

        ''' <summary>
        ''' The default SOAP actions come from the contract and operation names. Renaming any method
        ''' here changes its action, and existing clients would stop matching it.
        ''' </summary>
        <OperationContract()>
        Function GetContactItemList(ByVal request As GetContactItemList.Request) As GetContactItemList.Response

        <OperationContract()>
        Function GetContactDeptItemList(ByVal request As GetContactDeptItemList.Request) As GetContactDeptItemList.Response

        <OperationContract()>
        Function GetContactDeptPhoneItemList(ByVal request As GetContactDeptPhoneItemList.Request) As GetContactDeptPhoneItemList.Response

        ''' <summary>
        ''' DeletePhone, DeleteContact and DeleteDepartment are three separate operations. The
        ''' contract declares no cascade or order between them.
        ''' </summary>
        <OperationContract()>
        Function DeletePhone(ByVal request As DeletePhone.Request) As DeletePhone.Response

        <OperationContract()>
        Function DeleteContact(ByVal request As DeleteContact.Request) As DeleteContact.Response

        <OperationContract()>
        Function DeleteDepartment(ByVal request As DeleteDepartment.Request) As DeleteDepartment.Response

        ''' <summary>
        ''' SaveDepartment is the only save operation in the Contact group. Contacts and phones have
        ''' delete operations here but no save.
        ''' </summary>
        <OperationContract()>
        Function SaveDepartment(ByVal request As SaveDepartment.Request) As SaveDepartment.Response

#End Region

#Region "Documents/Supply"

        ''' <summary>
        ''' This is a read-only subset of operations that IPortalConfigurationService also declares
        ''' under the same names. Their actions differ by contract name, so the two contracts don't
        ''' collide.
        ''' </summary>
        <OperationContract()>
        Function DocumentCategoryLoad(ByVal Request As DocumentCategoryLoad.Request) As DocumentCategoryLoad.Response

        ''' <summary>
        ''' The parameter is named Request here but request in other groups. VB ignores the case,
        ''' but WCF uses the parameter name as the XML element name for data-contract parameters,
        ''' and XML names are case-sensitive, so renaming it changes the wire format.
        ''' </summary>
        <OperationContract()>
        Function DocumentDownload(ByVal Request As DocumentDownload.Request) As DocumentDownload.Response

        <OperationContract()>
        Function DocumentLoad(ByVal Request As DocumentLoad.Request) As DocumentLoad.Response

        <OperationContract()>
        Function MerchandiseCategoryLoad(ByVal Request As MerchandiseCategoryLoad.Request) As MerchandiseCategoryLoad.Response

        <OperationContract()>
        Function MerchandiseProductLoad(ByVal Request As MerchandiseProductLoad.Request) As MerchandiseProductLoad.Response

        <OperationContract()>
        Function SupplyLoad(ByVal Request As SupplyLoad.Request) As SupplyLoad.Response

#End Region


#Region "File Manager"

        ''' <summary>
        ''' The contract sets no SessionMode, and no operation is marked as initiating or
        ''' terminating. Nothing here forces GetFileSystemData, SetFileLock or CompleteFile to be
        ''' called in any set order.
        ''' </summary>
        <OperationContract()>
        Function GetFileSystemData(ByVal Request As GetFileSystemData.Request) As GetFileSystemData.Response

        ''' <summary>
        ''' The whole response travels in one reply message, so the binding's receive quota caps how
        ''' much this can return.
        ''' </summary>
        <OperationContract()>
        Function GetBytes(ByVal Request As GetBytes.Request) As GetBytes.Response

        <OperationContract()>
        Function DeleteFile(ByVal Request As DeleteFile.Request) As DeleteFile.Response

        <OperationContract()>
        Function MoveFile(ByVal Request As MoveFile.Request) As MoveFile.Response

        ''' <summary>
        ''' ValidateAction is declared separately from DeleteFile and MoveFile. The contract does
        ''' not make a later call depend on its result.
        ''' </summary>
        <OperationContract()>
        Function ValidateAction(ByVal Request As ValidateAction.Request) As ValidateAction.Response

        <OperationContract()>
        Function SetFileLock(ByVal request As SetFileLock.Request) As SetFileLock.Response

        <OperationContract()>
        Function CompleteFile(ByVal request As CompleteFile.Request) As CompleteFile.Response

        <OperationContract()>
        Function LoadCompletedFileInfo(ByVal request As LoadCompletedFileInfo.Request) As LoadCompletedFileInfo.Response

        ''' <summary>
        ''' IsOneWay is not set on any operation here, so the caller of PurgeFiles waits for its
        ''' response and receives any fault it raises.
        ''' </summary>
        <OperationContract()>
        Function PurgeFiles(ByVal request As PurgeFiles.Request) As PurgeFiles.Response
#End Region

#Region "FAQ"


        ''' <summary>
        ''' GetFAQCategoryItemByID ends in ID and GetFAQItemListByCategoryId ends in Id. Operation
        ''' names are case-sensitive on the wire, so each spelling must be kept exactly.
        ''' </summary>
        <OperationContract()>
        Function GetFAQCategoryItemList(ByVal Request As GetFAQCategoryItemList.Request) As GetFAQCategoryItemList.Response

        <OperationContract()>
        Function GetFAQItemListByCategoryId(ByVal Request As GetFAQItemListByCategoryId.Request) As GetFAQItemListByCategoryId.Response

        <OperationContract()>
        Function GetFAQCategoryItemByID(ByVal Request As GetFAQCategoryItemByID.Request) As GetFAQCategoryItemByID.Response

        ''' <summary>
        ''' SaveFAQCategoryList and SaveFAQList are separate calls, and the contract declares no
        ''' transaction flow. One can succeed while the other fails.
        ''' </summary>
        <OperationContract()>
        Function SaveFAQCategoryList(ByVal Request As SaveFAQCategoryList.Request) As SaveFAQCategoryList.Response

        <OperationContract()>
        Function SaveFAQList(ByVal Request As SaveFAQList.Request) As SaveFAQList.Response

        <OperationContract()>
        Function DeleteFAQCategory(ByVal Request As DeleteFAQCategory.Request) As DeleteFAQCategory.Response

        ''' <summary>
        ''' Any implementation must supply every operation above, as well as the members inherited
        ''' from IServiceBaseWithIDisposable.
        ''' </summary>
        <OperationContract()>
        Function DeleteFAQItem(ByVal Request As DeleteFAQItem.Request) As DeleteFAQItem.Response


#End Region

    End Interface
End Namespace
