' Declares a WCF contract, using data-contract serialization, for version queries: checking system
' versions, getting a version and getting assembly info. Checking versions and getting assembly
' info each also have a Begin/End asynchronous pair.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.VersionService

Namespace Global.Diamond.Common.Services.Interfaces


    ''' <summary>
    ''' specifies we are using a data contract
    ''' </summary>
    <ServiceContract(), DataContractFormat()> _
    Public Interface IVersionService
        Inherits IServiceBaseWithIDisposable
        ''' <summary>
        ''' check system version
        ''' </summary>
        <OperationContract()> _
        Function CheckSystemVersions(ByVal request As CheckSystemVersions.Request) As CheckSystemVersions.Response
        ''' <summary>
        ''' With AsyncPattern, WCF maps this Begin method and EndCheckSystemVersions to the same
        ''' CheckSystemVersions operation.
        ''' </summary>
        <OperationContract(AsyncPattern:=True)>
        Function BeginCheckSystemVersions(request As CheckSystemVersions.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult
        ''' <summary>
        ''' WCF finds this method by its End prefix, so it carries no OperationContract attribute.
        ''' </summary>
        Function EndCheckSystemVersions(ByVal e As System.IAsyncResult) As CheckSystemVersions.Response

        ''' <summary>
        ''' Has only a synchronous form.
        ''' </summary>
        <OperationContract()> _
        Function GetADiamondVersion(ByVal request As GetADiamondVersion.Request) As GetADiamondVersion.Response

        <OperationContract()> _
        Function GetAssemblyInfo(ByVal request As GetAssemblyInfo.Request) As GetAssemblyInfo.Response
        <OperationContract(AsyncPattern:=True)>
        Function BeginGetAssemblyInfo(request As GetAssemblyInfo.Request, callback As System.AsyncCallback, [object] As Object) As IAsyncResult

        ''' <summary>
        ''' Takes the IAsyncResult returned by BeginGetAssemblyInfo.
        ''' </summary>
        Function EndGetAssemblyInfo(ByVal e As System.IAsyncResult) As GetAssemblyInfo.Response

    End Interface

End Namespace
