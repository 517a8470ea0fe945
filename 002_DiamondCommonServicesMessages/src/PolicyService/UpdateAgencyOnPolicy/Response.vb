' Wraps this operation's ResponseData in the generic response base as a named WCF message.
Namespace PolicyService.UpdateAgencyOnPolicy

#Region "Response"

	<Global.System.ServiceModel.MessageContractAttribute(WrapperName:="UpdateAgencyOnPolicy.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

#End Region

End Namespace
