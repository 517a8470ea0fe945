Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
''' <summary>
''' Values 0 to 4 are explicit and equal their wire strings. None at 0 is what an unset field holds.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="VehicleTransactionType")> _
Public Enum VehicleTransactionType As Integer
    ''' <summary>
    ''' None
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> None = 0

    ''' <summary>
    ''' Add
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> Add = 1

    ''' <summary>
    ''' Delete
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> Delete = 2

    ''' <summary>
    ''' Change VIN
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> ChangeVIN = 3

    ''' <summary>
    ''' Change Named Non Owned
    ''' </summary>
    <EnumMemberAttribute(Value:="4")> ChangeNamedNonOwned = 4

End Enum
End Namespace
