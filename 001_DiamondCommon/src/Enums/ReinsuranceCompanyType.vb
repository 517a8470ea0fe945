' Names the kind of reinsurance party. Company is set to 1 and Broker follows as 2, so 0 has no
' name.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="ReinsuranceCompanyType")>
    Public Enum ReinsuranceCompanyType
        <EnumMember(Value:="1")>
        Company = 1
        <EnumMember(Value:="2")>
        Broker
    End Enum
End Namespace
