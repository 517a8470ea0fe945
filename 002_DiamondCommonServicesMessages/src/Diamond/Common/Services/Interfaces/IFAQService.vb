' Declares the WCF contract for FAQ content: three reads (the category list, the items of one
' category, one category by id) and four writes (save items, save categories, delete a category,
' delete an item). Each operation takes and returns the paired Request and Response classes from
' Messages.FAQService. The reads come both as synchronous calls and as Begin/End pairs, while the
' writes are synchronous only.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.FAQService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' Selects the DataContractSerializer, so only the members marked DataMember in the message
    ''' classes travel on the wire.
    ''' </summary>
    <ServiceContract()>
    <ServiceModel.DataContractFormat()>
    Public Interface IFAQService
        Inherits IServiceBaseWithIDisposable


#Region "FAQ Service"

        <OperationContract()>
        Function GetFAQCategoryItemList(ByVal request As GetFAQCategoryItemList.Request) As GetFAQCategoryItemList.Response

        ''' <summary>
        ''' With AsyncPattern this Begin method maps to the same operation as
        ''' GetFAQCategoryItemList, so a client may call either form. Its End partner must keep the
        ''' matching name and return type.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetFAQCategoryItemList(ByVal request As Messages.FAQService.GetFAQCategoryItemList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Has no OperationContract attribute because WCF finds it by name from its Begin method.
        ''' </summary>
        Function EndGetFAQCategoryItemList(ByVal e As IAsyncResult) As GetFAQCategoryItemList.Response

        <OperationContract()>
        Function GetFAQItemListByCategoryId(ByVal request As GetFAQItemListByCategoryId.Request) As GetFAQItemListByCategoryId.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetFAQItemListByCategoryId(ByVal request As Messages.FAQService.GetFAQItemListByCategoryId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetFAQItemListByCategoryId(ByVal e As IAsyncResult) As GetFAQItemListByCategoryId.Response

        <OperationContract()>
        Function GetFAQCategoryItemByID(ByVal request As GetFAQCategoryItemByID.Request) As GetFAQCategoryItemByID.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetFAQCategoryItemByID(ByVal request As Messages.FAQService.GetFAQCategoryItemByID.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetFAQCategoryItemByID(ByVal e As IAsyncResult) As GetFAQCategoryItemByID.Response


        ''' <summary>
        ''' The saves and deletes have only a synchronous form. Adding async needs both a Begin
        ''' method with AsyncPattern and a matching End method.
        ''' </summary>
        <OperationContract()>
        Function SaveFAQList(ByVal request As SaveFAQList.Request) As SaveFAQList.Response

        <OperationContract()>
        Function SaveFAQCategoryList(ByVal request As SaveFAQCategoryList.Request) As SaveFAQCategoryList.Response

        <OperationContract()>
        Function DeleteFAQCategory(ByVal request As DeleteFAQCategory.Request) As DeleteFAQCategory.Response

        <OperationContract()>
        Function DeleteFAQItem(ByVal request As DeleteFAQItem.Request) As DeleteFAQItem.Response

#End Region


    End Interface
End Namespace
