' Gives billing views as Integer codes 0 to 5, declared out of numeric order; Statement at 0 is
' the default of an unset field.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="ViewType")>
    Public Enum ViewType As Integer
        <EnumMember(Value:="3")> Accounts_Receivable = 3
        <EnumMember(Value:="5")> ChargesDetail = 5
        <EnumMember(Value:="4")> Converted_History = 4
        <EnumMember(Value:="2")> Future = 2
        <EnumMember(Value:="0")> Statement = 0
        <EnumMember(Value:="1")> Statement_Detail = 1
    End Enum
End Namespace
