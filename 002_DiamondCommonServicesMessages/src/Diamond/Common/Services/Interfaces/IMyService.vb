' Declares a WCF contract with one operation, MyMethod, offered as a blocking call and as a
' Begin/End asynchronous pair; unlike the other contracts here, it does not inherit
' IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.MyService

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract()> <DataContractFormat()> _
    Public Interface IMyService

        <OperationContract()> _
        Function MyMethod(ByVal request As MyMethod.Request) As MyMethod.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginMyMethod(ByVal request As MyMethod.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndMyMethod(ByVal e As IAsyncResult) As MyMethod.Response

    End Interface

End Namespace
