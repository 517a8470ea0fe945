' When an agency book transfer takes effect: a specific date, renewal, anniversary or midterm,
' with 0 meaning not assigned.
Imports System.Runtime.Serialization

Namespace Enums.Agency
<DataContract(Name:="AgencyBookTransferType")>
<Serializable()>
Public Enum AgencyBookTransferType
    <EnumMember(Value:="0")> NotAssigned
    <EnumMember(Value:="1")> SpecificDate
    <EnumMember(Value:="2")> RenewalDate
    <EnumMember(Value:="3")> AnniversaryDate
    <EnumMember(Value:="4")> MidtermAbt
End Enum
End Namespace
