Imports System.Runtime.Serialization

Namespace Objects.ConfigurableBook

    ''' <summary>
    ''' The results of a rating analysis, as the ExtractPoliciesToRate and ExtractPoliciesToTestRateVersions messages carry them.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="AnalysisResults")> _
    Public Class AnalysisResults
        Inherits InsObject

    End Class

End Namespace
