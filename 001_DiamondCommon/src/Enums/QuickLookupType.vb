' Names the record kinds a quick lookup can target. Values are explicit, so the descending
' declaration order has no effect, and no member uses 0.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="QuickLookupType")>
    Public Enum QuickLookupType
        <EnumMember(Value:="4")> AccountBill = 4
        <EnumMember(Value:="3")> Billing = 3
        <EnumMember(Value:="2")> Claim = 2
        <EnumMember(Value:="1")> Policy = 1
    End Enum
End Namespace
