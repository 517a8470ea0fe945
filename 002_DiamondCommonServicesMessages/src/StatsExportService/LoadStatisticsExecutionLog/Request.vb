Namespace StatsExportService.LoadStatisticsExecutionLog

		''' <summary>
		''' The service request object for a request on ExecutionLog.
		''' </summary>
		<ServiceModel.MessageContract(WrapperName:="LoadStatisticsExecutionLog.Request")>
		Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

End Namespace
