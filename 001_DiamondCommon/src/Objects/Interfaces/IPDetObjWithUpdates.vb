' Gives unit-numbered detail objects a settable Updates property, whose type comes from the
' imported Policy namespace.
Imports Diamond.Common.Objects.Policy

Namespace Objects.Interfaces
    Public Interface IPDetObjWithUpdates
        Inherits Interfaces.IPDetObjWithUnitNum

        Property Updates As Updates
    End Interface
End Namespace
