' Declares a synchronous-only WCF contract for end-of-period configuration: discovering available
' processes, loading one, the running ones or a list, saving and deleting. None of the six
' operations has a Begin/End pair, so each call blocks its caller until the response arrives. The
' message types come from the imported EndOfPeriodConfigurationService namespace.
Imports Diamond.Common.Services.Messages
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Services.Messages.EndOfPeriodConfigurationService

Namespace Global.Diamond.Common.Services.Interfaces
    <ServiceContract()>
    <DataContractFormat()>
    Public Interface IEndOfPeriodConfigurationService
        Inherits IServiceBaseWithIDisposable

#Region " Delete "

        <OperationContract()>
        Function Delete(ByVal request As Delete.Request) As Delete.Response

#End Region

#Region " DiscoverAvailableProcesses "

        <OperationContract()>
        Function DiscoverAvailableProcesses(ByVal request As DiscoverAvailableProcesses.Request) As DiscoverAvailableProcesses.Response

#End Region

#Region " Load "

        <OperationContract()>
        Function Load(ByVal request As Load.Request) As Load.Response

#End Region

#Region " LoadRunning "

        <OperationContract()>
        Function LoadRunning(ByVal request As LoadRunning.Request) As LoadRunning.Response

#End Region

#Region " LoadList "

        <OperationContract()>
        Function LoadList(ByVal request As LoadList.Request) As LoadList.Response

#End Region

#Region " Save "

        <OperationContract()>
        Function Save(ByVal request As Save.Request) As Save.Response

#End Region

    End Interface

End Namespace
