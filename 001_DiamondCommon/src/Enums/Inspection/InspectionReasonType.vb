' Lists the reasons for an inspection as a Short, numbered 0 through 14 without gaps; unlike the
' other inspection enums, it has only a DataContract attribute and no Serializable one.
Namespace Enums.Inspection
<Runtime.Serialization.DataContract(Name:="InspectionReasonType")>
Public Enum InspectionReasonType As Short

    <Runtime.Serialization.EnumMember(Value:="0")>
    NA = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    LossReview = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Rehab = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    UW_Project = 3

    <Runtime.Serialization.EnumMember(Value:="4")>
    FAC = 4

    <Runtime.Serialization.EnumMember(Value:="5")>
    ARS = 5

    <Runtime.Serialization.EnumMember(Value:="6")>
    Confinement_Bldg = 6

    <Runtime.Serialization.EnumMember(Value:="7")>
    Other = 7

    ''' <summary>
    ''' Members after Other at 7 keep numbering upward, so Other isn't the final value; each
    ''' EnumMember string must stay equal to its number.
    ''' </summary>
    <Runtime.Serialization.EnumMember(Value:="8")>
    AgencyReview = 8

    <Runtime.Serialization.EnumMember(Value:="9")>
    ITV = 9

    <Runtime.Serialization.EnumMember(Value:="10")>
    LossHistory = 10

    <Runtime.Serialization.EnumMember(Value:="11")>
    NewBusiness = 11

    <Runtime.Serialization.EnumMember(Value:="12")>
    Roof = 12

    <Runtime.Serialization.EnumMember(Value:="13")>
    Sinkhole = 13

    <Runtime.Serialization.EnumMember(Value:="14")>
    SystemUpdates = 14

End Enum
End Namespace
