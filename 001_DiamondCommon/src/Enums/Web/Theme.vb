' Lists the selectable visual themes, each pinned to an explicit number from 1 to 14 that also
' serves as its serialized EnumMember string.
Namespace Enums.Web
    ''' <summary>
    ''' Specifies available themes.
    ''' </summary>
    Public Enum Theme
        ''' <summary>
        ''' Numbering starts at 1, so a Theme variable that was never assigned holds 0, which names
        ''' no member.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="1")> _
        DiamondBlue = 1
        <Runtime.Serialization.EnumMember(Value:="2")> _
        DiamondSilver = 2
        <Runtime.Serialization.EnumMember(Value:="3")> _
        DiamondBlack = 3
        <Runtime.Serialization.EnumMember(Value:="4")> _
        DiamondGreen = 4
        <Runtime.Serialization.EnumMember(Value:="5")> _
        DiamondProto = 5
        <Runtime.Serialization.EnumMember(Value:="6")> _
        DiamondLightBlue = 6
        <Runtime.Serialization.EnumMember(Value:="7")> _
        Diamond2013 = 7
        <Runtime.Serialization.EnumMember(Value:="8")> _
        DiamondLightGreen = 8
        <Runtime.Serialization.EnumMember(Value:="9")> _
        DiamondGrayGold = 9
        <Runtime.Serialization.EnumMember(Value:="10")> _
        DiamondGreenBlue = 10
        <Runtime.Serialization.EnumMember(Value:="11")> _
        DiamondRedBlue = 11
        <Runtime.Serialization.EnumMember(Value:="12")> _
        AgencyDemo = 12
        <Runtime.Serialization.EnumMember(Value:="13")> _
        DiamondGreen2022 = 13
        ''' <summary>
        ''' Highest value in use is 14, and the values from 1 up to here run without gaps.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="14")> _
        DiamondOrangeBlack = 14
    End Enum
End Namespace
