' Distinguishes kinds of premium amount: full-term and written figures, change differences, onsets
' and offsets. The lower-case underscored member names are what XmlSerializer writes, under the
' namespace set by XmlType and SoapType, while DataContract output uses the numeric EnumMember
' texts.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Limit

<Serializable>
<SoapType(Namespace:="http://www.kestrel.example/common/enums/limit")>
<XmlType(Namespace:="http://www.kestrel.example/common/enums/limit")>
<DataContract(Name:="PremiumType")>
Public Enum PremiumType
    ''' <summary>
    ''' NA is 0 and is the value of any unset PremiumType field.
    ''' </summary>
    <EnumMember([Value]:="0")>
    NA = 0
    <EnumMember([Value]:="1")>
    premium_fullterm = 1
    <EnumMember([Value]:="2")>
    premium_written = 2
    <EnumMember([Value]:="3")>
    premium_previous_written = 3
    <EnumMember([Value]:="4")>
    premium_chg_written = 4
    <EnumMember([Value]:="5")>
    premium_prev_chg_written = 5
    <EnumMember([Value]:="6")>
    premium_diff_chg_written = 6
    <EnumMember([Value]:="7")>
    premium_chg_fullterm = 7
    <EnumMember([Value]:="8")>
    premium_prev_chg_fullterm = 8
    <EnumMember([Value]:="9")>
    premium_diff_chg_fullterm = 9
    <EnumMember([Value]:="10")>
    minimum_liability_premium_fullterm = 10
    <EnumMember([Value]:="11")>
    onset_for_reapplied = 11
    <EnumMember([Value]:="12")>
    offset_for_reapplied = 12
    <EnumMember([Value]:="13")>
    offset_for_prev_image = 13
    <EnumMember([Value]:="14")>
    onset_for_current = 14
    ''' <summary>
    ''' Values 15 to 18 repeat the names of 11 to 14 with an ftp_ prefix, in the same order, so each
    ''' prefixed member equals its unprefixed counterpart plus 4; for example, onset_for_reapplied
    ''' is 11 and ftp_onset_for_reapplied is 15.
    ''' </summary>
    <EnumMember([Value]:="15")>
    ftp_onset_for_reapplied = 15
    <EnumMember([Value]:="16")>
    ftp_offset_for_reapplied = 16
    <EnumMember([Value]:="17")>
    ftp_offset_for_prev_image = 17
    <EnumMember([Value]:="18")>
    ftp_onset_for_current = 18
    <EnumMember([Value]:="19")>
    premium_annual = 19
    <EnumMember([Value]:="20")>
    premium_guaranteed_rate_period = 20
    <EnumMember([Value]:="21")>
    estimated = 21
    <EnumMember([Value]:="22")>
    premium_prevaudit_written = 22
    <EnumMember([Value]:="23")>
    premium_previous_written_shortrate = 23
    <EnumMember([Value]:="24")>
    manual_premium = 24
End Enum
End Namespace
