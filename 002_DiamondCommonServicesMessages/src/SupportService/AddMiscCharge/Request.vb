Namespace SupportService.AddMiscCharge

	''' <summary>
	''' The service request object to add a misc charge.
	''' </summary>
	<ServiceModel.MessageContract(WrapperName:="AddMiscCharge.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData)

  End Class

End Namespace
