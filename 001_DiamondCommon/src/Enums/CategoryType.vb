Imports System.Runtime.Serialization

Namespace Enums
''' <summary>
''' Members serialize as their EnumMember strings, so keep 0 to 3 unchanged.
''' </summary>
<Serializable(), System.Runtime.Serialization.DataContractAttribute(Name:="CategoryType")>
Public Enum CategoryType
    <EnumMember(Value:="0")> NotAssigned 'NotAssigned - Must be first option so it will be defaulted to
    <EnumMember(Value:="1")> MobileHome
    <EnumMember(Value:="2")> Tenant
    <EnumMember(Value:="3")> TenantWithCoverageA
End Enum
End Namespace
