' Names 25 kinds of field, numbered 1 to 25, that can make up a claim number. They cover parts of
' the loss, system or reported date, a sequence, a constant, and policy, state, office, company
' and LOBCode values.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims

    <DataContract(Name:="ClaimNumberFieldType")>
    <Serializable()>
    Public Enum ClaimNumberFieldType
        ''' <summary>
        ''' Values are explicit and contiguous, so a number outside the range, such as 26 or 0,
        ''' matches no member.
        ''' </summary>
        <EnumMember(Value:="1")> LossYear = 1
        <EnumMember(Value:="2")> SystemYear = 2
        <EnumMember(Value:="3")> ReportedYear = 3
        <EnumMember(Value:="4")> LossMonth = 4
        <EnumMember(Value:="5")> SystemMonth = 5
        <EnumMember(Value:="6")> ReportedMonth = 6
        <EnumMember(Value:="7")> LossDay = 7
        <EnumMember(Value:="8")> SystemDay = 8
        <EnumMember(Value:="9")> ReportedDay = 9
        <EnumMember(Value:="10")> Sequence = 10
        <EnumMember(Value:="11")> Constant = 11
        <EnumMember(Value:="12")> LOBCode = 12
        <EnumMember(Value:="13")> OfficeNumber = 13
        <EnumMember(Value:="14")> PolicyState = 14
        <EnumMember(Value:="15")> PolicyNumber = 15
        <EnumMember(Value:="16")> LossState = 16
        ''' <summary>
        ''' Year fields differ by source and width. For example, TwoDigitLossYear (17) and
        ''' ThreeDigitLossYear (22) are members separate from the plain LossYear (1).
        ''' </summary>
        <EnumMember(Value:="17")> TwoDigitLossYear = 17
        <EnumMember(Value:="18")> TwoDigitSequenceYear = 18
        <EnumMember(Value:="19")> StateCode = 19
        <EnumMember(Value:="20")> TwoDigitReportedYear = 20
        <EnumMember(Value:="21")> ThreeDigitReportedYear = 21
        <EnumMember(Value:="22")> ThreeDigitLossYear = 22
        <EnumMember(Value:="23")> ThreeDigitSequenceYear = 23
        <EnumMember(Value:="24")> CompanyCode = 24
        <EnumMember(Value:="25")> PolicyStateCode = 25
    End Enum
End Namespace
