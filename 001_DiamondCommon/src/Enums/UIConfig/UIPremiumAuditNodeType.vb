' Enumerates the node kinds used in premium audit configuration, from policy-level coverages
' through locations to buildings and their class codes, with contiguous codes 0 to 11. Each member
' pairs an EnumMember value equal to its number, which is what serialization writes, with a
' Description label for display.
Imports System.ComponentModel

Namespace Enums.UIConfig

    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="UIPremiumAuditNodeType")>
    Public Enum UIPremiumAuditNodeType
        <System.Runtime.Serialization.EnumMember(Value:="0")>
        <Description("N/A")>
        NA = 0
        <System.Runtime.Serialization.EnumMember(Value:="1")>
        <Description("Policy Level Coverages")>
        PolicyLevelCoverages = 1
        <System.Runtime.Serialization.EnumMember(Value:="2")>
        <Description("Policy Level Display Of GL Class Codes")>
        PolicyLevelDisplayOfGLClassCodes = 2
        <System.Runtime.Serialization.EnumMember(Value:="3")>
        <Description("Locations")>
        Locations = 3
        <System.Runtime.Serialization.EnumMember(Value:="4")>
        <Description("Location Coverages")>
        LocationCoverages = 4
        <System.Runtime.Serialization.EnumMember(Value:="5")>
        <Description("Location Class Codes")>
        LocationClassCodes = 5
        <System.Runtime.Serialization.EnumMember(Value:="6")>
        <Description("Buildings")>
        Buildings = 6
        <System.Runtime.Serialization.EnumMember(Value:="7")>
        <Description("Building Coverages")>
        BuildingCoverages = 7
        <System.Runtime.Serialization.EnumMember(Value:="8")>
        <Description("Building Class Codes")>
        BuildingClassCodes = 8
        ''' <summary>
        ''' ScheduledRating and ExperienceModification share names and Description text with members
        ''' of UIPremiumAuditDataType, but their numbers differ: 9 and 10 here versus 22 and 23
        ''' there. The two enums cannot be converted into each other by integer value.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="9")>
        <Description("Scheduled Rating")>
        ScheduledRating = 9
        <System.Runtime.Serialization.EnumMember(Value:="10")>
        <Description("Experience Modification")>
        ExperienceModification = 10
        <System.Runtime.Serialization.EnumMember(Value:="11")>
        <Description("Building Classifications")>
        BuildingClassifications = 11
    End Enum

End Namespace
