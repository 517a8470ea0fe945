' Kinds of web artifact: two configuration levels, and files such as JavaScript, images, CSS and
' PDF. The first three members carry Description display text. The data contract sets a namespace
' instead of a name.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.Web
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Web")>
Public Enum ArtifactItemType
	<EnumMember(Value:="0")> <Description("N/A")> NA = 0
	<EnumMember(Value:="1")> <Description("Root Level Configuration")> RootLevelConfiguration
	<EnumMember(Value:="2")> <Description("Web Version Configuration")> WebVersionConfiguration
	<EnumMember(Value:="3")> JavaScript
	<EnumMember(Value:="4")> Image
	<EnumMember(Value:="5")> CSS
	<EnumMember(Value:="6")> PDF
End Enum
End Namespace
