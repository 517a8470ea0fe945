' Declares the WCF contract for IIX. Order submits a single order request, and
' LoadIIXTransmissions fetches results for a set of risk ids and one event type. Each operation
' has a synchronous method and a Begin/End pair, and the End methods carry no attribute because
' they are matched to their Begin by name.
Imports Diamond.Common.Services.Messages
Imports Diamond.Common.Services.Messages.IIXService
Imports System.ServiceModel

Namespace Global.Diamond.Common.Services.Interfaces

	<ServiceContract()>
	<ServiceModel.DataContractFormat()>
	Public Interface IIIXService
		Inherits Interfaces.IServiceBaseWithIDisposable

		<OperationContractAttribute()>
		Function Order(ByVal request As Order.Request) As Order.Response

		''' <summary>
		''' OperationContractAttribute is the same attribute as OperationContract, written out in
		''' full.
		''' </summary>
		<OperationContractAttribute(AsyncPattern:=True)>
		Function BeginOrder(ByVal request As Order.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

		Function EndOrder(ByVal e As System.IAsyncResult) As Order.Response

		<OperationContractAttribute()>
		Function LoadIIXTransmissions(ByVal request As LoadIIXTransmissions.Request) As LoadIIXTransmissions.Response

		<OperationContractAttribute(AsyncPattern:=True)>
		Function BeginLoadIIXTransmissions(ByVal request As LoadIIXTransmissions.Request, ByVal callback As System.AsyncCallback, ByVal [object] As Object) As System.IAsyncResult

		Function EndLoadIIXTransmissions(ByVal e As System.IAsyncResult) As LoadIIXTransmissions.Response

	End Interface
End Namespace
