' Navigation actions: a plain load at 0, or a load after saving or after rating. The last two
' carry Description display text.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Web

<Serializable()>
<DataContract(Name:="NavigationActionType")>
Public Enum NavigationActionType
	<EnumMember(Value:="0")> Load
	<EnumMember(Value:="1")> <Description("Save and Load")> SaveAndLoad
	<EnumMember(Value:="2")> <Description("Rate and Load")> RateAndLoad
End Enum

End Namespace
