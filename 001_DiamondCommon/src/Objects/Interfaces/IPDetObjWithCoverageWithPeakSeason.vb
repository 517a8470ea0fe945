Namespace Objects.Interfaces
    ''' <summary>
    ''' A policy detail object with a coverage and the coverages of its peak seasons.
    ''' </summary>
    Public Interface IPDetObjWithCoverageWithPeakSeason
        Inherits IPDetObjWithCoverage

        Property PeakSeasonCoverages As InsCollection(Of Coverage)
    End Interface
End Namespace
