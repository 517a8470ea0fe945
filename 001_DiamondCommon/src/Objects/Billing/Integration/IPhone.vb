' A billing phone number kept as text, with an integer extension and type id.
Namespace Objects.Billing.Integration
    Public Interface IPhone
        Property Extension() As Integer
        Property Number() As String
        Property PhoneTypeId() As Integer
    End Interface
End Namespace
