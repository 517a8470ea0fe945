' Gives kinds of state filing on a Byte, so values are limited to 0 through 255; None at 0 marks
' no filing.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="BillingStateFilingType")>
    Public Enum BillingStateFilingType As Byte
        <EnumMember(Value:="0")>
        None = 0
        <EnumMember(Value:="1")>
        SR22SR26Filings = 1
        <EnumMember(Value:="2")>
        StateFederalFilings = 2
    End Enum

End Namespace
