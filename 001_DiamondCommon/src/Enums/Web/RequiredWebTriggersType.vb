' Web trigger requirements, numbered from None at 0 to NoneExplicit at 4. Each serializes as its
' numeric string.
Imports System.Runtime.Serialization
Namespace Enums.Web

<DataContract(Name:="RequiredWebTriggersType")>
<Serializable>
Public Enum RequiredWebTriggersType
	<EnumMember(Value:="0")> None
	<EnumMember(Value:="1")> Open
	<EnumMember(Value:="2")> OpenEdit
	<EnumMember(Value:="3")> Progression
	<EnumMember(Value:="4")> NoneExplicit
End Enum

End Namespace
