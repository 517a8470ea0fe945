Namespace StatsExportService.LoadStatisticsCompanyStateLob

		''' <summary>
		''' The service response object for a request on CompanyStateLobs.
		''' </summary>
		<ServiceModel.MessageContract(WrapperName:="LoadStatisticsCompanyStateLob.Response")>
		Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
