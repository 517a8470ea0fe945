' Holds a single member, OtherInsurance, with implicit value 0, and carries no serialization
' attributes.
Namespace Enums.OtherInsurance
    Public Enum LoadOrder
        OtherInsurance
    End Enum
End Namespace
