Namespace StatsExportService.ResetStatisticsExecutionLog

  ''' <summary>
  ''' The service response object for reset statistics execution.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="ResetStatisticsExecutionLog.Response")>
  Public Class Response : Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
