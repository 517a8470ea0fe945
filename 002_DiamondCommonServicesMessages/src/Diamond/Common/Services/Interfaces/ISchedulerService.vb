' Declares the scheduler's WCF contract: a single Poll operation that takes no request and returns
' Poll's Response, callable directly, through a Begin/End pair, or as a JSON HTTP GET.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.SchedulerService.Poll
Imports System.ServiceModel
Imports System.ServiceModel.Description
Imports System.ServiceModel.Web

Namespace Global.Diamond.Common.Services.Interfaces
	<ServiceContract()>
	<DataContractFormat()>
	Public Interface ISchedulerService
		Inherits IServiceBaseWithIDisposable

		''' <summary>
		''' WebGet only takes effect on a web HTTP endpoint; other bindings ignore it.
		''' </summary>
		<OperationContract()> <WebGet(ResponseFormat:=WebMessageFormat.Json, RequestFormat:=WebMessageFormat.Json)>
		Function Poll() As Response
		<OperationContract(AsyncPattern:=True)> Function BeginPoll(callback As AsyncCallback, [object] As Object) As IAsyncResult
		Function EndPoll(e As IAsyncResult) As Response
	End Interface
End Namespace
