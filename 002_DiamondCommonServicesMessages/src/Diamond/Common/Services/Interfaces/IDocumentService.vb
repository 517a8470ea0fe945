' Exposes document and document-category reads and updates as a WCF contract. Each operation's
' messages are the Request and Response classes of the same name in the imported DocumentService
' messages namespace. Lookups are split by key: by ID for one document, by category ID for a
' category's documents, and by parent ID for categories, while LoadList and the two Update
' operations cover broader loads and writes. Each operation can be called synchronously or through
' a Begin/End pair that WCF treats as the same operation.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.DocumentService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IDocumentService
        Inherits IServiceBaseWithIDisposable

#Region " GetDocumentCategoryItemList "

        <OperationContract()>
        Function GetDocumentCategoryItemList(ByVal request As GetDocumentCategoryItemList.Request) As GetDocumentCategoryItemList.Response

        ''' <summary>
        ''' WCF pairs this method with GetDocumentCategoryItemList by stripping the Begin prefix, so
        ''' renaming one side without the other breaks the pairing.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDocumentCategoryItemList(ByVal request As GetDocumentCategoryItemList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' End methods carry no OperationContract attribute because WCF finds them by name from
        ''' their Begin method, and putting the attribute on an End method makes the contract
        ''' invalid.
        ''' </summary>
        Function EndGetDocumentCategoryItemList(ByVal e As IAsyncResult) As GetDocumentCategoryItemList.Response

#End Region

#Region " GetDocumentCategoryItemListByParentID "

        <OperationContract()>
        Function GetDocumentCategoryItemListByParentID(ByVal request As GetDocumentCategoryItemListByParentID.Request) As GetDocumentCategoryItemListByParentID.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDocumentCategoryItemListByParentID(ByVal request As GetDocumentCategoryItemListByParentID.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetDocumentCategoryItemListByParentID(ByVal e As IAsyncResult) As GetDocumentCategoryItemListByParentID.Response

#End Region

#Region " GetDocumentItemByID "

        <OperationContract()>
        Function GetDocumentItemByID(ByVal request As GetDocumentItemByID.Request) As GetDocumentItemByID.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDocumentItemByID(ByVal request As GetDocumentItemByID.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetDocumentItemByID(ByVal e As IAsyncResult) As GetDocumentItemByID.Response

#End Region

#Region " GetDocumentItemListByCategoryID "

        <OperationContract()>
        Function GetDocumentItemListByCategoryID(ByVal request As GetDocumentItemListByCategoryID.Request) As GetDocumentItemListByCategoryID.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetDocumentItemListByCategoryID(ByVal request As GetDocumentItemListByCategoryID.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetDocumentItemListByCategoryID(ByVal e As IAsyncResult) As GetDocumentItemListByCategoryID.Response

#End Region

#Region " LoadList "

        ''' <summary>
        ''' An operation called LoadList also exists in the end-of-period configuration contract,
        ''' but here the imported DocumentService messages namespace makes LoadList.Request resolve
        ''' to a different type.
        ''' </summary>
        <OperationContract()>
        Function LoadList(ByVal request As LoadList.Request) As LoadList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadList(ByVal request As LoadList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadList(ByVal e As IAsyncResult) As LoadList.Response

#End Region

#Region " UpdateCategory "

        ''' <summary>
        ''' UpdateCategory and UpdateDocument are the only operations in this contract whose names
        ''' denote writes; all the others are loads or lookups.
        ''' </summary>
        <OperationContract()>
        Function UpdateCategory(ByVal request As UpdateCategory.Request) As UpdateCategory.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateCategory(ByVal request As UpdateCategory.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateCategory(ByVal e As IAsyncResult) As UpdateCategory.Response

#End Region

#Region " UpdateDocument "

        <OperationContract()>
        Function UpdateDocument(ByVal request As UpdateDocument.Request) As UpdateDocument.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginUpdateDocument(ByVal request As UpdateDocument.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndUpdateDocument(ByVal e As IAsyncResult) As UpdateDocument.Response

#End Region

    End Interface

End Namespace
