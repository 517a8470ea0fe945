' Declares a WCF contract with one operation, GetSuppliesItemList, offered synchronously and as a
' Begin/End pair sharing the same Request and Response types. An asynchronous caller must pass the
' IAsyncResult from Begin to End to get the response.
Imports Diamond.Common.Services.Messages
#Region " Imports "

Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.SuppliesService

#End Region

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract>
    <DataContractFormat>
    Public Interface ISuppliesService
        Inherits IServiceBaseWithIDisposable

#Region "Supplies"
#Region "GetSuppliesItemList"
        <OperationContract()>
        Function GetSuppliesItemList(ByVal request As GetSuppliesItemList.Request) As GetSuppliesItemList.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginGetSuppliesItemList(request As GetSuppliesItemList.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

        Function EndGetSuppliesItemList(e As System.IAsyncResult) As GetSuppliesItemList.Response
#End Region
#End Region

    End Interface

End Namespace
