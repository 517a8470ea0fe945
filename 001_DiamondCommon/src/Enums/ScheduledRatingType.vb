' Names schedule rating kinds by explicit numbers. The negative values Reason, Description and
' Remarks sit apart from the rest, no member uses -1, and Invalid is the default 0.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="ScheduledRatingType")>
    Public Enum ScheduledRatingType
        <EnumMember(Value:="-4")>
        Reason = -4

        <EnumMember(Value:="-3")>
        Description = -3

        <EnumMember(Value:="-2")>
        Remarks = -2

        <EnumMember(Value:="0")>
        Invalid = 0

        ''' <summary>
        ''' The positive values run from Liability at 1 to Factor at 7, with each EnumMember string
        ''' matching its number.
        ''' </summary>
        <EnumMember(Value:="1")>
        Liability = 1

        <EnumMember(Value:="2")>
        PhysicalDamage = 2

        <EnumMember(Value:="3")>
        GeneralLiability = 3

        <EnumMember(Value:="4")>
        IRPM = 4

        <EnumMember(Value:="5")>
        Premises = 5

        <EnumMember(Value:="6")>
        Products = 6

        <EnumMember(Value:="7")>
        Factor = 7
    End Enum
End Namespace
