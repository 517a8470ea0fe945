' Gives the reason an entity is restricted, as a byte serialized under an explicit contract
' namespace.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.FraudPrevention.RestrictedEntity

    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/FraudPrevention/RestrictedEntity")>
    Public Enum ReasonType As Byte

        ''' <summary>
        ''' NA is hidden from browsable lists; only NonRenewed has a Description, which supplies its
        ''' hyphenated display text.
        ''' </summary>
        <EnumMember(Value:="0")>
        <Browsable(False)>
        NA = 0

        <EnumMember(Value:="1")>
        Cancelled = 1

        <EnumMember(Value:="2")>
        <Description("Non-Renewed")>
        NonRenewed = 2

        <EnumMember(Value:="3")>
        Manual = 3

    End Enum

End Namespace
