Namespace StatsExportService.LoadCompanyLOBStats

  ''' <summary>
  ''' The service request object to load the stat setup object.
  ''' </summary>
  <ServiceModel.MessageContract(WrapperName:="LoadCompanyLOBStats.Request")>
  Public Class Request : Inherits RequestBase(Of RequestData)

#Region " Constructors "

    ''' <summary>
    ''' Adds nothing to the base constructor; all defaults come from RequestBase.
    ''' </summary>
    Public Sub New()
      MyBase.New()
    End Sub

#End Region

  End Class

End Namespace
