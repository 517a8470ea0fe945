' Gives a policy detail object one settable integer package part number.
Namespace Objects.Interfaces
    Public Interface IPDetObjWithPackagePartNum
        Inherits Interfaces.IInsPolicyDetailObject

        Property PackagePartNum As Integer
    End Interface
End Namespace
