' Declares the WCF contract for reading news, either as a list of items or as a single item. Each
' operation is offered as a blocking call and as a Begin/End pair mapped onto the same operation,
' and the contract inherits IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.NewsService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()> <DataContractFormat()> _
    Public Interface INewsService
        Inherits IServiceBaseWithIDisposable

        <OperationContract()>
        Function GetNewsItemList(ByVal request As GetNewsItemList.Request) As GetNewsItemList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNewsItemList(ByVal request As GetNewsItemList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Pass in the IAsyncResult returned by BeginGetNewsItemList; this End method returns the
        ''' Response once the call has finished.
        ''' </summary>
        Function EndGetNewsItemList(ByVal e As IAsyncResult) As GetNewsItemList.Response


        <OperationContract()>
        Function GetNewsItem(ByVal request As GetNewsItem.Request) As GetNewsItem.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetNewsItem(ByVal request As GetNewsItem.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndGetNewsItem(ByVal e As IAsyncResult) As GetNewsItem.Response


    End Interface
End Namespace
