Namespace SupportService.AddMiscCharge

	''' <summary>
	''' The service response object for adding a misc charge.
	''' </summary>
	<ServiceModel.MessageContract(WrapperName:="AddMiscCharge.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
