' Both enums reserve 0 as NotAssigned, the value an enum variable holds before anything sets it.
Imports Diamond.Common.StaticDataManager.Objects
Namespace Global.Diamond.Common.StaticDataManager.Resolver.Objects
    Public Enum ManagerType
        NotAssigned = 0
        System = 1
        Submit = 2
        Version = 3
    End Enum

    Public Enum NonstaticCategory
        NotAssigned = 0
        DiamondUser = 1
        ClaimPersonnel = 2
    End Enum


End Namespace
