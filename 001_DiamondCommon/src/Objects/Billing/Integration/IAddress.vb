' A billing-side postal address: its free-text parts are strings, and its state and country are
' integer ids, not names.
Namespace Objects.Billing.Integration
    Public Interface IAddress
        Property ApartmentNumber() As String
        Property City() As String
        Property CountryId() As Integer
        Property County() As String
        Property HouseNumber() As String
        Property OtherInformation() As String
        Property POBox() As String
        Property StateId() As Integer
        Property StreetName() As String
        Property Township() As String
        Property Zip() As String
    End Interface
End Namespace
