' Special tab kinds, numbered 0 to 3 by position, with NA first as the zero default.
Namespace Enums.Web
    Public Enum WebTabType
        <Runtime.Serialization.EnumMember(Value:="0")> NA
        <Runtime.Serialization.EnumMember(Value:="1")> Billing
        <Runtime.Serialization.EnumMember(Value:="2")> LandingTab
        <Runtime.Serialization.EnumMember(Value:="3")> Checklist
    End Enum
End Namespace
