Namespace StatsExportService.GenerateStatistics

    ''' <summary>
    ''' The service request object to generate statistics.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="GenerateStatistics.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

End Namespace
