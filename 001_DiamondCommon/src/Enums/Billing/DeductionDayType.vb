' Says whether the deduction day setting applies, with 0 off, 1 everywhere, and 2 only on new
' business and renewal.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="DeductionDayType")>
    Public Enum DeductionDayType As Integer
        <EnumMember(Value:="0")> Disabled = 0
        <EnumMember(Value:="1")> EnabledEverywhere = 1
        <EnumMember(Value:="2")> EnabledOnlyOnNewBusinessAndRenewal = 2
    End Enum
End Namespace
