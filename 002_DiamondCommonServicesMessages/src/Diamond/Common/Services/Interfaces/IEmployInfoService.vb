' Declares a WCF contract with a single LoadAll operation, callable either synchronously or
' through a Begin/End pair that WCF maps onto the same operation and the same EmployInfoService
' messages.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.EmployInfoService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IEmployInfoService
        Inherits IServiceBaseWithIDisposable

#Region " LoadAll "

        <OperationContract()>
        Function LoadAll(ByVal request As LoadAll.Request) As LoadAll.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAll(ByVal request As LoadAll.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadAll(ByVal e As IAsyncResult) As LoadAll.Response

#End Region

    End Interface

End Namespace
