Imports System.Runtime.Serialization

Namespace Objects.Stats

    ''' <summary>
    ''' The statistics setup that StatsExportService.LoadCompanyLOBStats returns.
    ''' </summary>
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class StatSetup
        Inherits InsObject

    End Class

End Namespace
