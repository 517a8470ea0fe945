Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant
    ''' <summary>
    ''' One row of the claimant list that LoadClaimantList returns for a claim control.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimantListItem", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class ClaimantListItem
        Inherits InsObject
    End Class
End Namespace
