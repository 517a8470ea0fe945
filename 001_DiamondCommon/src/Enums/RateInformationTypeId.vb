' Names how a rate is set, numbered by declaration order from None at 0 to IndividualRiskFiling at
' 3, matching the EnumMember strings.
Imports System.Runtime.Serialization

Namespace Enums

    <Serializable()>
    <DataContract(Name:="RateInformationTypeId")>
    Public Enum RateInformationTypeId
        <EnumMember(Value:="0")>
        None

        <EnumMember(Value:="1")>
        StandardRate

        <EnumMember(Value:="2")>
        ConsentToRate

        <EnumMember(Value:="3")>
        IndividualRiskFiling
    End Enum

End Namespace
