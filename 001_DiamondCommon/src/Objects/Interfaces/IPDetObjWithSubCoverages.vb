Namespace Objects.Interfaces
    ''' <summary>
    ''' A policy detail object that holds coverages of its own under its unit number.
    ''' </summary>
    Public Interface IPDetObjWithSubCoverages
        Inherits IPDetObjBase

        Property Coverages As InsCollection(Of Coverage)
    End Interface
End Namespace
