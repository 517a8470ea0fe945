' Gives status codes 0 to 5, declared out of numeric order: 0 none, 1 Pending, 2 Reversed, 3
' Issued, 4 Cut, and 5 the error state.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <DataContractAttribute(Name:="PeopleSoftStatus")>
    Public Enum PeopleSoftStatus As Integer
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="4")> Cut = 4
        <EnumMember(Value:="5")> PeopleSoftError = 5
        <EnumMember(Value:="3")> Issued = 3
        <EnumMember(Value:="1")> Pending = 1
        <EnumMember(Value:="2")> Reversed = 2
    End Enum
End Namespace
