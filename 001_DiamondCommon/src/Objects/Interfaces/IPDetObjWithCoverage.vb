' Pairs a settable Coverage with a read-only coverage code id on unit-numbered detail objects.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithCoverage
        Inherits IPDetObjWithUnitNum

        Property Coverage As Coverage
        ReadOnly Property CoverageCodeId As Integer

    End Interface
End Namespace
