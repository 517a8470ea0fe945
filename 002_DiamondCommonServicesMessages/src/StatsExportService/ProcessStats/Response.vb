Namespace StatsExportService.ProcessStats

    ''' <summary>
    ''' The service response object for a stat process.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="ProcessStats.Response")>
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
