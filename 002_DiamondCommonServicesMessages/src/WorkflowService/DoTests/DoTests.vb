Namespace WorkflowService.DoTests

	''' <summary>
	''' Has no members of its own. The call sends only what RequestDataBase holds.
	''' </summary>
	<System.Runtime.Serialization.DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

	End Class

	''' <summary>
	''' Returns no members beyond those of ResponseDataBase.
	''' </summary>
	<System.Runtime.Serialization.DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class

	''' <summary>
	''' Runs lots of tests to verify workflow functionality
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="DoTests.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	''' <summary>
	''' Runs lots of tests to verify workflow functionality
	''' </summary>
	<System.ServiceModel.MessageContract(WrapperName:="DoTests.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
