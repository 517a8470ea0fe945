' Coverage codes reported for a current-carrier record, numbered 0 to 17 with no gaps. Each
' serialized string equals its number, and NA (0) is the default of an unset field.
Imports System.Runtime.Serialization

Namespace Enums.CurrentCarrier
<Serializable()> _
<DataContractAttribute(Name:="CurrentCarrierCoverageCode")> _
Public Enum CurrentCarrierCoverageCode As Integer

    <EnumMember(Value:="0")> NA = 0

    <EnumMember(Value:="1")> BodilyInjury = 1

    <EnumMember(Value:="2")> CombinedSingleLimit = 2

    <EnumMember(Value:="3")> Comp = 3

    <EnumMember(Value:="4")> PropertyDamage = 4

    <EnumMember(Value:="5")> Collision = 5

    <EnumMember(Value:="6")> MedPay = 6

    <EnumMember(Value:="7")> UninsuredCombinedSingleLimit = 7

    <EnumMember(Value:="8")> UninsuredLiability = 8

    <EnumMember(Value:="9")> UninsuredPropertyDamage = 9

    <EnumMember(Value:="10")> PIP = 10

    <EnumMember(Value:="11")> PDCoveredProperty = 11

    <EnumMember(Value:="12")> TowingLabor = 12

    <EnumMember(Value:="13")> RentalReimbursement = 13

    <EnumMember(Value:="14")> UnderinsuredCombinedSingleLimit = 14

    <EnumMember(Value:="15")> UnderinsuredLiability = 15

    <EnumMember(Value:="16")> UnderinsuredPropertyDamage = 16

    ''' <summary>
    ''' Other is the highest value, 17. A new code given 18 keeps the range without gaps, and its
    ''' EnumMember string must be written by hand to match.
    ''' </summary>
    <EnumMember(Value:="17")> Other = 17

End Enum
End Namespace
