Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy
Imports System.ServiceModel

Namespace BillingService.IsPayPlanChangeAllowed
	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="IsPayPlanChangeAllowed.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <remarks>
	''' </remarks>
	<MessageContract(WrapperName:="IsPayPlanChangeAllowed.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
