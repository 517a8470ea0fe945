Namespace SupportService.BulkApplyCash

	''' <summary>
	''' The service response object for BulkApplyCash.
	''' </summary>
	<ServiceModel.MessageContract(WrapperName:="BulkApplyCash.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
