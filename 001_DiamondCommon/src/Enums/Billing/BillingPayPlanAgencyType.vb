' Gives two agency scopes for a pay plan, stored in a Byte, so any value added here must stay
' within 0 to 255.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingPayPlanAgencyType")>
    Public Enum BillingPayPlanAgencyType As Byte
        <EnumMember(Value:="0")>
        AllAgencies = 0
        <EnumMember(Value:="1")>
        SpecificAgencies = 1
    End Enum

End Namespace
