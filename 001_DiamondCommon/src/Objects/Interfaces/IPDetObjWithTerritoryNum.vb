' Exposes a read-only TerritoryAddress, so implementers supply it and callers cannot assign it
' through this contract.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithTerritoryNum
        Inherits IPDetObjWithUnitNum

        ReadOnly Property TerritoryAddress As Address
    End Interface
End Namespace
