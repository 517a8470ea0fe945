' Numbers the kinds of extra figures that can accompany a coverage for data contract exchange.
' These include classification codes, rates and payroll, experience-mod and premium-discount
' amounts, and terrorism-risk values. Each EnumMember Value is the member's own number as a
' string.
Imports System.Runtime.Serialization
Namespace Enums
<Serializable> _
<DataContract(Name:="CoverageAdditionalInfoTypeId")> _
Public Enum CoverageAdditionalInfoTypeId

    ''' <summary>
    ''' NA at 0 is what an unassigned field holds, and the values then run 1 to 25 without gaps.
    ''' </summary>
    <EnumMember(Value:="0")> _
    NA = 0

    <EnumMember(Value:="1")> _
    ClassificationCodes = 1

    <EnumMember(Value:="2")> _
    ClassificationRates = 2

    <EnumMember(Value:="3")> _
    ClassificationPayroll = 3

    <EnumMember(Value:="4")> _
    ClassificationPremium = 4

    <EnumMember(Value:="5")> _
    WaiverPremium = 5

    <EnumMember(Value:="6")> _
    ExperienceModPremium = 6

    <EnumMember(Value:="7")> _
    ExperienceModRate = 7

    <EnumMember(Value:="8")> _
    ScheduledRatingFactor = 8

    <EnumMember(Value:="9")> _
    ScheduledRatingPremium = 9

    <EnumMember(Value:="10")> _
    PremiumDiscountPremium = 10

    <EnumMember(Value:="11")> _
    PremiumDiscountFactor = 11

    <EnumMember(Value:="12")> _
    MinimumPremiumAmount = 12

    <EnumMember(Value:="13")> _
    MinimumPremiumAdjustment = 13

    <EnumMember(Value:="14")> _
    OtherExposureData = 14

    <EnumMember(Value:="15")> _
    TotalPremium = 15

    <EnumMember(Value:="16")> _
    PremiumDiscountFirstAmount = 16

    <EnumMember(Value:="17")> _
    PremiumDiscountLastAmount = 17

    <EnumMember(Value:="18")> _
    PremiumDiscountNextAmount = 18

    <EnumMember(Value:="19")> _
    ExpenseConstant = 19

    <EnumMember(Value:="20")> _
    LossConstant = 20

    ''' <summary>
    ''' ExperienceModNumber at 21 stands apart from ExperienceModPremium (6) and ExperienceModRate
    ''' (7), so a range test on values cannot pick out the experience-mod group.
    ''' </summary>
    <EnumMember(Value:="21")> _
    ExperienceModNumber = 21

    <EnumMember(Value:="22")> _
    TerrorismRiskPremium = 22

    <EnumMember(Value:="23")> _
    TerrorismRiskRate = 23

    <EnumMember(Value:="24")> _
    IncreasedLimitsFactor = 24

    <EnumMember(Value:="25")> _
    HypotheticalPremium = 25
End Enum
End Namespace
