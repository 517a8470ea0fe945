' Two-member serializable data-contract enum whose Client member, at 0, is the default value.
Namespace Enums
<Serializable(), System.Runtime.Serialization.DataContractAttribute(Name:="ClientPageDisplayMode")>
Public Enum ClientPageDisplayMode
    <System.Runtime.Serialization.EnumMember(Value:="0")> Client
    <System.Runtime.Serialization.EnumMember(Value:="1")> Policy
End Enum
End Namespace
