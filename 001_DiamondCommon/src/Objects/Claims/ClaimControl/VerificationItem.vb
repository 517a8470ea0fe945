' Holds a verification item's type, action, key and descriptive text, together with claimant,
' vehicle, property and additional-interest numbers, as auto-implemented properties with no
' serialization attributes or logic.
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims.ClaimControl
    Public Class VerificationItem
        Inherits InsObject
        Public Sub New()
        End Sub
        Public Property Type As VerificationItemType
        Public Property Key As Integer
        Public Property Action As VerificationActionType
        Public Property TypeDescription As String
        Public Property ClaimantNum As Integer
        Public Property VehicleNum As Integer
        Public Property PropertyNum As Integer
        Public Property AdditionalInterestNum As Integer
        Public Property Description As String
    End Class
End Namespace
