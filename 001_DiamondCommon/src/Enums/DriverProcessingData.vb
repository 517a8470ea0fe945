' Names nine categories of driver data with the numbers 0 to 8, without gaps, and an unset field
' reads as CreditScore. The enum has no Flags attribute, so combining two values with Or yields
' some other member or an undefined number: Employment Or FilingInfo is 3, which is
' PolicyUnderwriting.
Namespace Enums

    <Serializable>
    <Runtime.Serialization.DataContract(Name:=NameOf(DriverProcessingData))>
    Public Enum DriverProcessingData

        <Runtime.Serialization.EnumMember(Value:="0")>
        CreditScore = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Employment = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        FilingInfo = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        PolicyUnderwriting = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        LossHistory = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        Modifier = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        TieringInfo = 6

        <Runtime.Serialization.EnumMember(Value:="7")>
        PhoneEmail = 7
        <Runtime.Serialization.EnumMember(Value:="8")>
        Violations = 8

    End Enum

End Namespace
