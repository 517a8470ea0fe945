Namespace SupportService.BulkApplyCash

	''' <summary>
	''' The service request object to run BulkApplyCash.
	''' </summary>
	<ServiceModel.MessageContract(WrapperName:="BulkApplyCash.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData)

  End Class

End Namespace
