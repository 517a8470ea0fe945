' Names the fields a claim payee lookup can be keyed on, from name, tax id and payee id to address
' parts and status, with each data-contract value set to the member's own number as text.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimPayeeQueryType")>
    Public Enum ClaimPayeeQueryType
        ''' <summary>
        ''' NotAssigned is 0, so an uninitialised query type means no field was chosen.
        ''' </summary>
        <EnumMember(Value:="0")>
        NotAssigned = 0
        <EnumMember(Value:="1")>
        [Name] = 1
        <EnumMember(Value:="2")>
        TaxId = 2
        <EnumMember(Value:="3")>
        PayeeId = 3
        <EnumMember(Value:="4")>
        SubTypeId = 4
        <EnumMember(Value:="5")>
        [Address] = 5
        <EnumMember(Value:="6")>
        City = 6
        <EnumMember(Value:="7")>
        State = 7
        <EnumMember(Value:="8")>
        ZipCode = 8
        <EnumMember(Value:="9")>
        Status = 9
    End Enum
End Namespace
