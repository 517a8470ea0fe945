' Sorts a member into three kinds, where Enum is 0, so an unset MemberType reads as Enum. The
' brackets let the keywords Enum and Property serve as member names.
Option Strict On
Option Explicit On

Namespace Objects.ProductExtensibility

    Public Enum MemberType
        [Enum]
        [Property]
        Other
    End Enum

End Namespace
