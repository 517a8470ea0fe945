Namespace StatsExportService.ProcessStats

    ''' <summary>
    ''' The service request object to run a stat process.
    ''' </summary>
    <ServiceModel.MessageContract(WrapperName:="ProcessStats.Request")>
    Public Class Request : Inherits RequestBase(Of RequestData)

#Region " Constructors "

        ''' <summary>
		''' Creates a new instance of the class.
		''' </summary>
		''' <remarks></remarks>
		Public Sub New()
			' Adds nothing to the base constructor; request defaults come from RequestBase.
			MyBase.New()
        End Sub

#End Region

    End Class

End Namespace
