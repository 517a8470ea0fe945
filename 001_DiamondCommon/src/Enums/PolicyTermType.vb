' Names the pricing basis of a policy term. Every member has an explicit number, so the
' out-of-order declaration changes no value, and NotAssigned is the default 0.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="PolicyTermType")>
    Public Enum PolicyTermType
        <EnumMember(Value:="3")>
        Economy = 3

        <EnumMember(Value:="5")>
        Equity = 5

        <EnumMember(Value:="0")>
        NotAssigned = 0

        <EnumMember(Value:="2")>
        Prorated = 2

        <EnumMember(Value:="4")>
        Saver = 4

        <EnumMember(Value:="1")>
        Standard = 1
    End Enum

End Namespace
