' Imports System.ComponentModel so that the Description attribute on each member can be written
' unqualified, attaching a text to each code. The codes run from Unassigned at -1 through
' TwentyOnetoTwentyFourYearsOld at 3, and every member after Unassigned is numbered by position.
Imports System.ComponentModel

Namespace Enums
''' <summary> Finds if the operator is considered youthful. </summary>
<Serializable(), Runtime.Serialization.DataContract(Name:="YouthfulOperatorType")>
Public Enum YouthfulOperatorType
    <Description("Unassigned"), Runtime.Serialization.EnumMember(Value:="-1")> Unassigned = -1
    <Description("N/A"), Runtime.Serialization.EnumMember(Value:="0")> NA
    <Description("All ages"), Runtime.Serialization.EnumMember(Value:="1")> AllAges
    <Description("16 to 20 years old"), Runtime.Serialization.EnumMember(Value:="2")> SixteenToTwentyYearsOld
    <Description("21 to 24 years old"), Runtime.Serialization.EnumMember(Value:="3")> TwentyOnetoTwentyFourYearsOld
End Enum
End Namespace
