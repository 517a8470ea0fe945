' Gives two display modes as Integer codes, with Billing at 0 as the default for an unset field.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="DisplayMode")>
    Public Enum DisplayMode As Integer
        <EnumMember(Value:="0")> Billing = 0
        <EnumMember(Value:="1")> BillingPreview = 1
    End Enum
End Namespace
