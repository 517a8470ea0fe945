Namespace StatsExportService.ResetStatisticsExecutionLog

  ''' <summary>
  ''' The service request object for reset statistics execution.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="ResetStatisticsExecutionLog.Request")>
  Public Class Request : Inherits RequestBase(Of RequestData)

  End Class

End Namespace
