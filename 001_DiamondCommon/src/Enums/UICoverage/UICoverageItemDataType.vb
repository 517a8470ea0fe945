' Lists the kinds of input that a UI coverage item can be shown as, from checkboxes and text
' fields to scheduled grids, selection lists, and address and name controls. The DataContract and
' EnumMember attributes make data contract serialization write each member as a numeric string.
' That string matches the member's stored value.
Imports System.Runtime.Serialization

Namespace Enums.UICoverage

<Serializable()>
<DataContract(Name:="UICoverageItemDataType")>
Public Enum UICoverageItemDataType
    ''' <summary>
    ''' NA is pinned to 0, so an uninitialised field reads as NA. Each later member is one above the
    ''' previous one, so Checkbox is 2 and NameControl is 39. Inserting a member anywhere but the
    ''' end would shift every value after it.
    ''' </summary>
    <EnumMember(Value:="0")> NA = 0
    <EnumMember(Value:="1")> ScheduledCoverage
    <EnumMember(Value:="2")> Checkbox
    ''' <summary>
    ''' Brackets let the keywords Integer, Date and Decimal be used as member names. The members are
    ''' still named Integer, Date and Decimal.
    ''' </summary>
    <EnumMember(Value:="3")> [Integer]
    <EnumMember(Value:="4")> Currency
    <EnumMember(Value:="5")> [Date]
    <EnumMember(Value:="6")> Combo
    <EnumMember(Value:="7")> Textbox
    <EnumMember(Value:="8")> MultilineTextbox
    <EnumMember(Value:="9")> AutoSymbol
    <EnumMember(Value:="10")> ScheduledLocationGrid
    <EnumMember(Value:="11")> ScheduledText
    <EnumMember(Value:="12")> ReportingType
    <EnumMember(Value:="13")> ManualPremium
    <EnumMember(Value:="14")> ScheduledDriverGrid
    <EnumMember(Value:="15")> CoveredAutoSymbol
    <EnumMember(Value:="16")> RadioButton
    <EnumMember(Value:="17")> ReportingNonreporting
    <EnumMember(Value:="18")> Groupbox
    <EnumMember(Value:="19")> [Decimal]
    <EnumMember(Value:="20")> SelectClassCode
    <EnumMember(Value:="21")> ScheduledLeasedProperty
    <EnumMember(Value:="22")> ScheduledCoverageColumnVisible
    <EnumMember(Value:="23")> ScheduledOrdinaryPayroll
    <EnumMember(Value:="24")> ScheduledDependentProperty
    <EnumMember(Value:="25")> SelectProtectionClass
    <EnumMember(Value:="26")> SelectUtilityServicesTimeElement
    <EnumMember(Value:="27")> SelectOrdinaryPayrollEmployees
    <EnumMember(Value:="28")> SelectPersonalPropertyRateGrade
    <EnumMember(Value:="29")> SelectOccupancyType
    <EnumMember(Value:="30")> SelectSpecialClassCode
    <EnumMember(Value:="31")> AddressControl
    <EnumMember(Value:="32")> ScheduledLocationBuilding
    <EnumMember(Value:="33")> AdditionalInterests
    <EnumMember(Value:="34")> AddressControl2
    <EnumMember(Value:="35")> Label
    <EnumMember(Value:="36")> ScheduledItems
    <EnumMember(Value:="37")> ResetCombosButton
    <EnumMember(Value:="38")> AddressControl3
    <EnumMember(Value:="39")> NameControl
End Enum

End Namespace
