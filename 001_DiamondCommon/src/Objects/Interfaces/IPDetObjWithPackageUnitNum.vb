' Merges the package part, display number and unit number contracts, adding a package unit number
' held as an IdValue.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithPackageUnitNum
        Inherits IPDetObjWithPackagePartNum, IPDetObjWithDisplayNum, IPDetObjWithUnitNum

        Property PackageUnitNum As IdValue
    End Interface
End Namespace
