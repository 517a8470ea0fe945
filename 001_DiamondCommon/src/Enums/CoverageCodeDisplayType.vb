Imports System.Runtime.Serialization
Namespace Enums
''' <summary>
''' Values 0 to 5 repeat CoverageCodeDataType. Values 6 and above are display-only forms with no
''' counterpart there. Casting one of them to CoverageCodeDataType gives a number with no member,
''' and that number fails to serialize.
''' </summary>
<Serializable> _
<DataContract(Name:="CoverageCodeDisplayType")> _
Public Enum CoverageCodeDisplayType
    <EnumMember(Value:="0")> _
    NA = 0

    <EnumMember(Value:="1")> _
    [Date] = 1

    <EnumMember(Value:="2")> _
    Combo = 2

    <EnumMember(Value:="3")> _
    Edit = 3

    <EnumMember(Value:="4")> _
    CheckBox = 4

    ''' <summary>
    ''' From here on, the attribute and the member share one line. The EnumMember text must still
    ''' match the number, for example "6" for 6.
    ''' </summary>
    <EnumMember(Value:="5")> _
    Button = 5
    ''' <summary>
    ''' CheckBox with Edit and disable/enable Combo Deductible.
    ''' Pages: (Dwelling)
    ''' </summary>
    <EnumMember(Value:="6")> EditWithDeductibleCombo = 6
    ''' <summary>
    ''' CheckBox with Edit and not visible/enable Combo Deductible.
    ''' Pages: (Building)
    ''' </summary>
    <EnumMember(Value:="7")> DisabledEditWithDeductibleCombo = 7
    ''' <summary>
    ''' Read Only Combo
    ''' Pages: (Dwelling)
    ''' </summary>
    <EnumMember(Value:="8")> DisabledCombo = 8
    ''' <summary>
    ''' CheckBox with Read Only Edit
    ''' Pages: (Dwelling)
    ''' </summary>
    <EnumMember(Value:="9")> DisabledEdit = 9
    ''' <summary>
    ''' Combo with Increased Edit. The edit visibility is determined by rating on Section level.
    ''' Pages: (Dwelling, PersonalProperty)
    ''' </summary>
    <EnumMember(Value:="10")> ComboIncludedAndEditIncreased = 10
    ''' <summary>
    ''' FIDLTY: CheckBox with Edit for Limit of Liability and combo for deductible.
    ''' Note: The Limit of Liability for Property to be standard for whole Policy.
    ''' Pages: (ErrorsAndOmissions, EmployeeDishonest, PremisesBurglaryTheft, etc.)
    ''' </summary>
    <EnumMember(Value:="11")> CheckboxWithPolicyLevelLiabilityLimit = 11
    ''' <summary>
    ''' Combo with Increased Edit. The edit visibility is determined by rating on Coverage level.
    ''' </summary>
    <EnumMember(Value:="12")> ComboWithOtherAllowingEdit = 12
    ''' <summary>
    ''' Combo with question mark invoking Lookup.
    ''' </summary>
    <EnumMember(Value:="13")> Question = 13
    ''' <summary>
    ''' CheckBox with Deductible Combo and NO Limits.
    ''' Pages: (EmployeeDishonest)
    ''' </summary>
    <EnumMember(Value:="14")> DeductibleComboNoLimitFields = 14

    <EnumMember(Value:="15")> EditIncreasedLimitOnly = 15
    ''' <summary>
    ''' FIDLTY: CheckBox for 'Not Covered - Disabled/Readonly', enabled only when Edit field is empty.
    ''' Pages:  PropertyOptions CP EarthQuck boxes, etc
    ''' </summary>
    <EnumMember(Value:="16")> DisabledCheckBox = 16
    ''' <summary>
    ''' FIDLTY: Combo is rendered as a sum of multiple disabled spans along with the header and total value . 
    ''' Pages:  (CP Condo)
    ''' </summary>
    <EnumMember(Value:="17")> ComboTotalPercentage = 17

    ''' <summary>
    ''' This is the highest value, 18. A new display form needs the next free number and its own
    ''' EnumMember text. Without that, serializing the new value fails.
    ''' </summary>
    <EnumMember(Value:="18")>  EditWithoutMoneyMask = 18
End Enum
End Namespace
