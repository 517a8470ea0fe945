' Extends the peak-season coverage contract with a second, separate Coverage for earthquake.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithCoverageWithPeakSeasonAndEQ
        Inherits IPDetObjWithCoverageWithPeakSeason

        Property EarthquakeCoverage As Coverage
    End Interface
End Namespace
