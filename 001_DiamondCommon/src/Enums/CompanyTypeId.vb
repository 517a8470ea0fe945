' Serializable data-contract enum whose EnumMember codes match each member's explicit value, 1 to
' 5.
Imports System.Runtime.Serialization
Namespace Enums
<Serializable, DataContract(Name:="CompanyTypeId")>
Public Enum CompanyTypeId
    ''' <summary>
    ''' No member is 0, so a default-initialized CompanyTypeId holds a value that names no member.
    ''' </summary>
    <EnumMember(Value:="2")> CompanyTypeId_CCC = 2
    <EnumMember(Value:="1")> CompanyTypeId_CIC = 1
    <EnumMember(Value:="3")> CompanyTypeId_CID = 3
    <EnumMember(Value:="4")> CompanyTypeId_Other = 4
    <EnumMember(Value:="5")> CompanyTypeId_IxnoTro = 5
End Enum
End Namespace
