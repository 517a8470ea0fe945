' Pairs a session string with a str_json string; each is left out when serialized while it is
' Nothing.
Imports System.Runtime.Serialization

Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class RequestHeader
		<DataMember(Name:="session", EmitDefaultValue:=False)>
		Public Property session As String
		<DataMember(Name:="str_json", EmitDefaultValue:=False)>
		Public Property str_json As String
	End Class
End Namespace
