' Declares the WCF contract that clients use to read merchandise data: categories looked up by id,
' as a full list or as a featured list, then the products in a category, and the colors and sizes
' of a product. Each operation appears twice. One form is a blocking call that takes a Request and
' returns a Response. The other is a Begin/End pair that WCF maps onto the same wire operation.
' With the pair, the caller calls Begin, keeps the IAsyncResult it returns, and passes it to the
' matching End to get the Response. The contract also inherits the members of
' IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.MerchandiseService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' <summary>
    ''' DataContractFormat makes WCF serialize the Request and Response types with the data contract
    ''' serializer, so data contract markup decides what crosses the wire.
    ''' </summary>
    <ServiceContract()> <DataContractFormat()>
    Public Interface IMerchandiseService
        Inherits IServiceBaseWithIDisposable

#Region "GetMerchandiseCategories"

        ''' <summary>
        ''' All inputs travel inside the Request object rather than as separate parameters, so
        ''' fields can be added to the message without changing this signature.
        ''' </summary>
        <OperationContract()> _
        Function GetMerchandiseCategoryItemById(ByVal request As GetMerchandiseCategoryItemById.Request) As GetMerchandiseCategoryItemById.Response

        ''' <summary>
        ''' AsyncPattern marks this as the start half of the same operation. The callback runs when
        ''' the call completes, and the last argument comes back unchanged as AsyncState on the
        ''' returned IAsyncResult.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginGetMerchandiseCategoryItemById(ByVal request As GetMerchandiseCategoryItemById.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' This End method has no OperationContract attribute because WCF finds it by the End
        ''' prefix and the shared name, so renaming either half without the other breaks contract
        ''' loading.
        ''' </summary>
        Function EndGetMerchandiseCategoryItemById(ByVal e As IAsyncResult) As GetMerchandiseCategoryItemById.Response

        <OperationContract()> _
        Function GetMerchandiseCategoryItemList(ByVal request As GetMerchandiseCategoryItemList.Request) As GetMerchandiseCategoryItemList.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginGetMerchandiseCategoryItemList(ByVal request As GetMerchandiseCategoryItemList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetMerchandiseCategoryItemList(ByVal e As IAsyncResult) As GetMerchandiseCategoryItemList.Response

        <OperationContract()> _
        Function GetMerchandiseCategoryFeaturedList(ByVal request As GetMerchandiseCategoryFeaturedList.Request) As GetMerchandiseCategoryFeaturedList.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginGetMerchandiseCategoryFeaturedList(ByVal request As GetMerchandiseCategoryFeaturedList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetMerchandiseCategoryFeaturedList(ByVal e As IAsyncResult) As GetMerchandiseCategoryFeaturedList.Response

#End Region
#Region "GetMerchandiseProducts"

        <OperationContract()> _
        Function GetMerchandiseProductItemListByCategoryId(ByVal request As GetMerchandiseProductItemListByCategoryId.Request) As GetMerchandiseProductItemListByCategoryId.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginGetMerchandiseProductItemListByCategoryId(ByVal request As GetMerchandiseProductItemListByCategoryId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetMerchandiseProductItemListByCategoryId(ByVal e As IAsyncResult) As GetMerchandiseProductItemListByCategoryId.Response

#End Region
#Region "GetMerchandiseProductColors"

        <OperationContract()> _
        Function GetMerchandiseProductColorListByProductId(ByVal request As GetMerchandiseProductColorListByProductId.Request) As GetMerchandiseProductColorListByProductId.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginGetMerchandiseProductColorListByProductId(ByVal request As GetMerchandiseProductColorListByProductId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetMerchandiseProductColorListByProductId(ByVal e As IAsyncResult) As GetMerchandiseProductColorListByProductId.Response


#End Region
#Region "GetMerchandiseProductSizes"

        <OperationContract()> _
        Function GetMerchandiseProductSizeListByProductId(ByVal request As GetMerchandiseProductSizeListByProductId.Request) As GetMerchandiseProductSizeListByProductId.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginGetMerchandiseProductSizeListByProductId(ByVal request As GetMerchandiseProductSizeListByProductId.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Call End once for each Begin, passing that Begin's IAsyncResult; if the reply has not
        ''' yet arrived, End blocks until it does.
        ''' </summary>
        Function EndGetMerchandiseProductSizeListByProductId(ByVal e As IAsyncResult) As GetMerchandiseProductSizeListByProductId.Response

#End Region

    End Interface

End Namespace
