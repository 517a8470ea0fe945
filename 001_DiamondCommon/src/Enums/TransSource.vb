' Transaction sources with explicit values from -1 to 6.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TransSource")> _
Public Enum TransSource
    <EnumMember(Value:="-1")> Empty = -1
    <EnumMember(Value:="0")> NotAssigned = 0
    ''' <summary>
    ''' Members are listed alphabetically, not by value. Each value is explicit, so reordering these
    ''' lines changes no stored or serialized number.
    ''' </summary>
    <EnumMember(Value:="4")> AdditionalInterest = 4
    <EnumMember(Value:="1")> Agent = 1
    <EnumMember(Value:="5")> Company = 5
    <EnumMember(Value:="3")> Insured = 3
    <EnumMember(Value:="2")> Policyholder = 2
    <EnumMember(Value:="6")> PremiumFinanceCompany = 6
End Enum
End Namespace
