' Binds the LoadCoveragePlanDetails response wrapper to its ResponseData through the generic
' response base.
Imports System.Runtime.Serialization, System.ServiceModel


Namespace AgencyAdministrationService.LoadCoveragePlanDetails
	<MessageContract(WrapperName:="LoadCoveragePlanDetails.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
