' Gives payees for an automatic refund check as Integer codes; PolicyHolder2 takes 5 after Other
' at 4, so the two policy holder members are not adjacent in value.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="CheckAutoRefundPayeeType")>
    Public Enum CheckAutoRefundPayeeType As Integer
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> PolicyHolder1 = 1
        <EnumMember(Value:="2")> Agency = 2
        <EnumMember(Value:="3")> AdditionalInterest = 3
        <EnumMember(Value:="4")> Other = 4
        <EnumMember(Value:="5")> PolicyHolder2 = 5
        <EnumMember(Value:="6")> BillTo = 6 '19319
    End Enum
End Namespace
