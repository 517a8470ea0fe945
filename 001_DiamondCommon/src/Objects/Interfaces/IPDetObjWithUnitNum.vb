' Adds no members to IPDetObjBase and serves only as a shared base that other contracts here
' inherit.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithUnitNum
        Inherits IPDetObjBase
    End Interface
End Namespace
