' A billing party with one name and one address, plus arrays of phones and emails, all of concrete
' class types.
Namespace Objects.Billing.Integration
    Public Interface IDBEntity
        Property Name() As Name
        Property Address() As Address
        Property Phones() As Phone()
        Property Emails() As Email()
    End Interface
End Namespace
