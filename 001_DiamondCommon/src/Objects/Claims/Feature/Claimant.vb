Imports System.Runtime.Serialization
Namespace Objects.Claims.Feature
    ''' <summary>
    ''' Adds no members to InsObject. Renaming ClaimFeatureClaimant changes the data contract
    ''' callers bind to.
    ''' </summary>
    <DataContract(Name:="ClaimFeatureClaimant", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class Claimant
        Inherits InsObject

        ''' <summary>
        ''' Creates a new instance of the Claimant class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
    End Class

End Namespace
