Imports System.Runtime.Serialization

Namespace StatsExportService.LoadCompanyLOBStats
    ''' <summary>
    ''' The requestdata object used to load the stat setup object.
    ''' </summary>
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

  End Class

End Namespace
