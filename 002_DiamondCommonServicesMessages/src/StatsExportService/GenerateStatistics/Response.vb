Namespace StatsExportService.GenerateStatistics

    ''' <summary>
    ''' The service response object for generating statistics.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="GenerateStatistics.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
