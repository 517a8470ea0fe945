' Lists how a number sequence resets: not assigned, annually by system date, or annually by
' effective date. Implicit values 0 to 2 match the EnumMember strings.
Namespace Enums

    <Serializable()>
    <Runtime.Serialization.DataContract(Name:="NumberResetType")>
    Public Enum NumberResetType

        <Runtime.Serialization.EnumMember(Value:="0")> NotAssigned
        <Runtime.Serialization.EnumMember(Value:="1"), System.ComponentModel.Description("Annual By System Date")> AnnualBySystemDate
        <Runtime.Serialization.EnumMember(Value:="2"), System.ComponentModel.Description("Annual By Effective Date")> AnnualByEffectiveDate

    End Enum

End Namespace
