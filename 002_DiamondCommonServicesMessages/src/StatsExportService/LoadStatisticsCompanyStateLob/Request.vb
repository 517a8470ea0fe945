Namespace StatsExportService.LoadStatisticsCompanyStateLob

		''' <summary>
		''' The service request object for a request on CompanyStateLobs.
		''' </summary>
		<ServiceModel.MessageContract(WrapperName:="LoadStatisticsCompanyStateLob.Request")>
		Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

End Namespace
