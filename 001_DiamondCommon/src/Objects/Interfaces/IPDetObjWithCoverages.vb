' Requires unit-numbered detail objects to report their coverage code ids as an integer array.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithCoverages
        Inherits Interfaces.IPDetObjWithUnitNum

        Function GetCoverageCodeIds() As Integer()

    End Interface
End Namespace
