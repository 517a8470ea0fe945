' Names referral reasons, numbered 0 to 3 by declaration order, with NA as the default value.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="ReferralReasonType")>
    Public Enum ReferralReasonType
        <EnumMember(Value:="0")>
        NA
        <EnumMember(Value:="1")>
        Class_of_Vehicle
        <EnumMember(Value:="2")>
        Limit
        <EnumMember(Value:="3")>
        Gross_Vehicle_Weight
    End Enum
End Namespace
