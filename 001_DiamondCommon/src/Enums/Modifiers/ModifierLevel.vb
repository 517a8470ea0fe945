' Numbers the levels a modifier can belong to, with explicit values from 1 to 18 that match each
' EnumMember string. Because every value is explicit, reordering or inserting members leaves the
' existing integers and serialized strings unchanged. No member has value 0, so a ModifierLevel
' left at its default names no level.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Modifiers
    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers")> _
    <DataContractAttribute(Name:="ModifierLevel")> _
    Public Enum ModifierLevel
        <EnumMember(Value:="1")> Policy = 1
        <EnumMember(Value:="2")> Driver = 2
        <EnumMember(Value:="3")> Vehicle = 3
        <EnumMember(Value:="4")> Motorcycle = 4
        <EnumMember(Value:="5")> Watercraft = 5
        ''' <summary>
        ''' Only some members carry a Description; a lookup of that attribute finds nothing on
        ''' members such as Driver or Vehicle.
        ''' </summary>
        <Description("Scheduled Items")> <EnumMember(Value:="6")> ScheduledItems = 6
        <EnumMember(Value:="7")> Violation = 7
        <EnumMember(Value:="8")> Location = 8
        <Description("Farm Barns and Buildings")> <EnumMember(Value:="9")> BarnBuilding = 9
        <EnumMember(Value:="10")> Motor = 10
        <Description("Ag GL")> <EnumMember(Value:="11")> AgGL = 11
        <EnumMember(Value:="12")> Dwelling = 12
        <Description("Multi Policy Discounts")> <EnumMember(Value:="13")> MultiPolicyDiscount = 13
        <Description("Underlying Policy")> <EnumMember(Value:="14")> UnderlyingPolicy = 14
        <EnumMember(Value:="15")> Aircraft = 15
        <EnumMember(Value:="16")> Pilot = 16
        <EnumMember(Value:="17")> Airport = 17
        <EnumMember(Value:="18")> AdditionalInterest = 18
    End Enum
End Namespace
