Imports System.Runtime.Serialization
Namespace Objects.Claims.Feature
    ''' <summary>
    ''' Adds no members to InsObject. The wire identifies it only by its contract name,
    ''' ClaimFeatureClaimControl.
    ''' </summary>
    <DataContract(Name:="ClaimFeatureClaimControl", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable()> _
    Public Class ClaimControl
        Inherits InsObject

        ''' <summary>
        ''' Creates a new instance of the ClaimControl class.
        ''' </summary>
        Public Sub New()
            MyBase.New()
        End Sub
    End Class
End Namespace
