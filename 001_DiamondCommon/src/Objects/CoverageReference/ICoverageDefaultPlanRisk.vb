Namespace Objects.CoverageReference
    ''' <summary>
    ''' A location risk that a coverage default plan reads: its flood scores, floor type and the
    ''' coverages and section coverages the plan fills.
    ''' </summary>
    Public Interface ICoverageDefaultPlanRisk
        Property UnitFloorTypeId As Integer
        Property InlandFloodScore As Integer
        Property StormSurgeFloodScore As Integer
        Property Coverages As InsCollection(Of Coverage)
        Property SectionCoverages As InsCollection(Of Policy.SectionCoverage)
    End Interface
End Namespace
