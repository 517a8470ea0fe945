' Declares a WCF contract for four assembly operations. Each is a synchronous method plus a
' Begin/End pair marked AsyncPattern:=True that carries the same request and response types.
' LoadFullAssembly and CompileOnBusinessTier share AssemblyNameMessage for both request and
' response, while LoadAssemblyList and LoadAndCompileAssembly have message types of their own.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ProductExtensionService

Namespace Global.Diamond.Common.Services.Interfaces

    <ServiceContract>
    <DataContractFormat>
    Public Interface IProductExtensionService
        Inherits IServiceBaseWithIDisposable

        <OperationContract> Function LoadAssemblyList(ByVal request As LoadAssemblyList.Request) As LoadAssemblyList.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAssemblyList(ByVal request As LoadAssemblyList.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAssemblyList(ByVal e As IAsyncResult) As LoadAssemblyList.Response

        ''' <summary>
        ''' LoadFullAssembly and CompileOnBusinessTier both use AssemblyNameMessage. A field added
        ''' to or removed from its Request or Response therefore changes the wire format of both
        ''' operations at once.
        ''' </summary>
        <OperationContract> Function LoadFullAssembly(ByVal request As AssemblyNameMessage.Request) As AssemblyNameMessage.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadFullAssembly(ByVal request As AssemblyNameMessage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadFullAssembly(ByVal e As IAsyncResult) As AssemblyNameMessage.Response

        <OperationContract> Function CompileOnBusinessTier(ByVal request As AssemblyNameMessage.Request) As AssemblyNameMessage.Response
        <OperationContract(AsyncPattern:=True)> Function BeginCompileOnBusinessTier(ByVal request As AssemblyNameMessage.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndCompileOnBusinessTier(ByVal e As IAsyncResult) As AssemblyNameMessage.Response

        <OperationContract> Function LoadAndCompileAssembly(ByVal request As LoadAndCompileAssembly.Request) As LoadAndCompileAssembly.Response
        <OperationContract(AsyncPattern:=True)> Function BeginLoadAndCompileAssembly(ByVal request As LoadAndCompileAssembly.Request, ByVal callback As AsyncCallback, ByVal [object] As Object) As IAsyncResult
        Function EndLoadAndCompileAssembly(ByVal e As IAsyncResult) As LoadAndCompileAssembly.Response

    End Interface

End Namespace
