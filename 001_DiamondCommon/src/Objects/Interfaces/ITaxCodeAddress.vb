' Inherits nothing and holds one settable integer tax code address match type id.
Namespace Objects.Interfaces
    Public Interface ITaxCodeAddress
        Property TaxCodeAddressMatchTypeId As Integer
    End Interface
End Namespace
