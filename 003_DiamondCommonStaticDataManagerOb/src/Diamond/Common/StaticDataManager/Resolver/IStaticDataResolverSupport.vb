' Declares two lookups by integer id, one returning a User and one returning a ClaimPersonnel
' item; implementations decide where the data comes from.
Imports Diamond.Common.StaticDataManager.Objects
Imports Diamond.Common.StaticDataManager.Resolver.Objects.NonStaticSupport
Imports Diamond.Common.Objects

Namespace Global.Diamond.Common.StaticDataManager.Resolver
    Public Interface IStaticDataResolverSupport
        Function GetUserById(ByVal usersId As Integer) As User
        Function LoadClaimPersonnelItem(ByVal claimPersonnelId As Integer) As ClaimPersonnel
    End Interface
End Namespace
