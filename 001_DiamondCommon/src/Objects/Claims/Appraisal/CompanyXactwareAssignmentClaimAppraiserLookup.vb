Imports System.Runtime.Serialization

Namespace Objects.Claims.Appraisal
    ''' <summary>
    ''' The appraiser lookup that VerifyXactwareAssignment sends out in its request and gives back in
    ''' its response.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="CompanyXactwareAssignmentClaimAppraiserLookup", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    Public Class CompanyXactwareAssignmentClaimAppraiserLookup
        Inherits InsObject
    End Class
End Namespace
