' User-agency relation kinds, PRIMARY at 1 and SECONDARY at 2; no member is 0, so an unset field
' cannot be data-contract serialized.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="UserAgencyRelationType")> _
Public Enum UserAgencyRelationType
    <EnumMember(Value:="1")> UserAgencyRelationType_PRIMARY = 1
    <EnumMember(Value:="2")> UserAgencyRelationType_SECONDARY = 2
End Enum
End Namespace
