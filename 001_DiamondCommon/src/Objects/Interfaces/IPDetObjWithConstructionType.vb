' Adds a settable integer construction type id to unit-numbered policy detail objects.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithConstructionType
        Inherits Interfaces.IPDetObjWithUnitNum

        Property ConstructionTypeId As Integer

    End Interface
End Namespace
