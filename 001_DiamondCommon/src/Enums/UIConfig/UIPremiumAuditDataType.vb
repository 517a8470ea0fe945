' Enumerates the input kinds a premium audit UI field can take. Each member pairs an EnumMember
' value equal to its number with a Description label, and System.ComponentModel is imported for
' that attribute.
Imports System.ComponentModel

Namespace Enums.UIConfig

    <System.Serializable()>
    <System.Runtime.Serialization.DataContractAttribute([Name]:="UIPremiumAuditDataType")>
    Public Enum UIPremiumAuditDataType
        <System.Runtime.Serialization.EnumMember(Value:="0")>
        <Description("N/A")>
        NA = 0
        ''' <summary>
        ''' Value 1 is not defined, so numbering jumps from NA at 0 to CheckBox at 2.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="2")>
        <Description("Checkbox")>
        CheckBox = 2
        ''' <summary>
        ''' Brackets let the keywords Integer, Date and Decimal serve as member names. The
        ''' Description attribute supplies the readable label, which data-contract serialization
        ''' does not write.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="3")>
        <Description("Integer")>
        [Integer] = 3
        <System.Runtime.Serialization.EnumMember(Value:="4")>
        <Description("Currency")>
        Currency = 4
        <System.Runtime.Serialization.EnumMember(Value:="5")>
        <Description("Date")>
        [Date] = 5
        <System.Runtime.Serialization.EnumMember(Value:="6")>
        <Description("Combo")>
        Combo = 6
        <System.Runtime.Serialization.EnumMember(Value:="7")>
        <Description("Textbox")>
        Textbox = 7
        <System.Runtime.Serialization.EnumMember(Value:="8")>
        <Description("Multiline Textbox")>
        MultilineTextbox = 8
        ''' <summary>
        ''' Codes 9 to 18 are unused, so Decimal follows MultilineTextbox at 19 rather than 9.
        ''' </summary>
        <System.Runtime.Serialization.EnumMember(Value:="19")>
        <Description("Decimal")>
        [Decimal] = 19
        <System.Runtime.Serialization.EnumMember(Value:="20")>
        <Description("Classification")>
        Classification = 20
        <System.Runtime.Serialization.EnumMember(Value:="21")>
        <Description("GL Classification")>
        GLClassification = 21
        <System.Runtime.Serialization.EnumMember(Value:="22")>
        <Description("Scheduled Rating")>
        ScheduledRating = 22
        <System.Runtime.Serialization.EnumMember(Value:="23")>
        <Description("Experience Modification")>
        ExperienceModification = 23
        <System.Runtime.Serialization.EnumMember(Value:="24")>
        <Description("Button")>
        Button = 24
    End Enum

End Namespace
