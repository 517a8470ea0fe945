' Declares a one-operation WCF contract, LoadAll. It is offered synchronously and as a Begin/End
' pair marked AsyncPattern:=True that shares its Request and Response types.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Services.Messages.ResidenceInfoService

Namespace Global.Diamond.Common.Services.Interfaces

    ''' ============================================================================
    ''' Interface Name   :  IResidenceInfoService
    ''' ----------------------------------------------------------------------------
    ''' Defines the service contract for the ResidenceInfoService.
    ''' ----------------------------------------------------------------------------
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IResidenceInfoService : Inherits IServiceBaseWithIDisposable

#Region " LoadAll "

        <OperationContract()>
        Function LoadAll(ByVal request As LoadAll.Request) As LoadAll.Response

        <OperationContract(AsyncPattern:=True)>
        Function BeginLoadAll(ByVal request As LoadAll.Request, ByVal callback As AsyncCallback, ByVal [object] As [Object]) As IAsyncResult

        ''' <summary>
        ''' EndLoadAll has no OperationContract because WCF pairs it with BeginLoadAll by name. It
        ''' must keep returning LoadAll.Response to match the synchronous method.
        ''' </summary>
        Function EndLoadAll(ByVal e As System.IAsyncResult) As LoadAll.Response

#End Region

    End Interface

End Namespace
