' Authority names for starting, cancelling and resetting the statistics data generation process,
' held as string constants.
Namespace Enums.Authorities
    Public NotInheritable Class Statistics
        Public Const GenerateStatisticsData As String = "Generate Statistics Data"
        Public Const CancelGenerateStatisticsDataProcess As String = "Cancel Generate Statistics Data Process"
        Public Const ResetGenerateStatisticsDataProcess As String = "Reset Generate Statistics Data Process"
    End Class
End Namespace
