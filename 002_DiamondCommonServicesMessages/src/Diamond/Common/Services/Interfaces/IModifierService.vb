' Declares the WCF contract for loading and saving modifier edit data, and for saving and loading
' transactionless modifiers. Every operation is offered as a blocking Request-to-Response call and
' also as a Begin/End pair that WCF maps onto the same operation. Begin starts the call, and End,
' given the IAsyncResult from Begin, returns the Response. The contract also inherits the members
' of IServiceBaseWithIDisposable.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ModifierService

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract()> <DataContractFormat()> _
    Public Interface IModifierService
        Inherits IServiceBaseWithIDisposable

        <OperationContract()> _
        Function LoadEditData(ByVal request As LoadEditData.Request) As LoadEditData.Response

        ''' <summary>
        ''' The final argument is handed back untouched as AsyncState on the returned IAsyncResult,
        ''' which lets the callback recover the caller's context.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadEditData(ByVal request As LoadEditData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadEditData(ByVal e As IAsyncResult) As LoadEditData.Response


        <OperationContract()> _
        Function SaveEditData(ByVal request As SaveEditData.Request) As SaveEditData.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginSaveEditData(ByVal request As SaveEditData.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveEditData(ByVal e As IAsyncResult) As SaveEditData.Response

        ''' <summary>
        ''' This operation is separate from SaveEditData and has its own Request type, so a message
        ''' built for one save cannot be sent to the other.
        ''' </summary>
        <OperationContract()> _
        Function SaveTransactionlessModifier(ByVal request As SaveTransactionlessModifier.Request) As SaveTransactionlessModifier.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginSaveTransactionlessModifier(ByVal request As SaveTransactionlessModifier.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndSaveTransactionlessModifier(ByVal e As IAsyncResult) As SaveTransactionlessModifier.Response

        <OperationContract()> _
        Function LoadTransactionlessModifiers(ByVal request As LoadTransactionlessModifiers.Request) As LoadTransactionlessModifiers.Response

        <OperationContract(AsyncPattern:=True)> _
        Function BeginLoadTransactionlessModifiers(ByVal request As LoadTransactionlessModifiers.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult

        Function EndLoadTransactionlessModifiers(ByVal e As IAsyncResult) As LoadTransactionlessModifiers.Response

    End Interface

End Namespace
