Imports System.Runtime.Serialization

Namespace Objects.Claims

    ''' <summary>
    ''' Denotes an entity (party) stored in claims
    ''' </summary>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimEntity"),
        Serializable()>
    Public Class ClaimEntity
        Inherits Entity
    End Class
End Namespace
