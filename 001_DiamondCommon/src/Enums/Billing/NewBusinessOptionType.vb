' Gives the Byte new business option, where 0 is none and 1 the flat cancel option.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="NewBusinessOptionType")>
    Public Enum NewBusinessOptionType As Byte
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> FlatCancelNewBusiness = 1
    End Enum
End Namespace
