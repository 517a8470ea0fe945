Namespace StatsExportService.LoadCompanyLOBStats

  ''' <summary>
  ''' The service response object carrying the stat setup object.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="LoadCompanyLOBStats.Response")>
  Public Class Response : Inherits ResponseBase(Of ResponseData)

  End Class

End Namespace
