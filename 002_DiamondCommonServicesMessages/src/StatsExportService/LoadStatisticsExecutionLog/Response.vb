Namespace StatsExportService.LoadStatisticsExecutionLog

		''' <summary>
		''' The service response object for a request on ExecutionLog.
		''' </summary>
		<ServiceModel.MessageContract(WrapperName:="LoadStatisticsExecutionLog.Response")>
		Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
