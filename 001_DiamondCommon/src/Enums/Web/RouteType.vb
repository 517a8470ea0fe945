' Web route areas, from None at 0 to AgentInformation at 8. Values follow declaration order, so
' any new route must go at the end to keep existing values.
Imports System.Runtime.Serialization
Namespace Enums.Web

<DataContract(Name:="RouteType")>
<Serializable>
Public Enum RouteType
	<EnumMember(Value:="0")> None
	<EnumMember(Value:="1")> Administration
	<EnumMember(Value:="2")> Composer
	<EnumMember(Value:="3")> PortalsView
	<EnumMember(Value:="4")> Employee
	<EnumMember(Value:="5")> Agency
	<EnumMember(Value:="6")> Consumer
	<EnumMember(Value:="7")> ConsumerQuoting
	<EnumMember(Value:="8")> AgentInformation
End Enum
End Namespace
