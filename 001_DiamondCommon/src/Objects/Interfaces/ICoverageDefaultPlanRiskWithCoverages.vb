Namespace Objects.Interfaces
    ''' <summary>
    ''' A risk that a coverage default plan is applied to, with the coverages the plan fills.
    ''' </summary>
    Public Interface ICoverageDefaultPlanRiskWithCoverages
        Property Applied As Boolean
        Property Coverages As InsCollection(Of Coverage)
    End Interface
End Namespace
