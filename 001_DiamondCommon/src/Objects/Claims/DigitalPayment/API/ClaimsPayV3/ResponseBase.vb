' Holds name, number and description strings, all omitted while Nothing; Login.Response declares
' the same three itself instead of inheriting them.
Imports System.Runtime.Serialization

Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
	<Serializable>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	Public Class ResponseBase
		<DataMember(Name:="name", EmitDefaultValue:=False)>
		Public Property name As String
		<DataMember(Name:="number", EmitDefaultValue:=False)>
		Public Property number As String
		<DataMember(Name:="description", EmitDefaultValue:=False)>
		Public Property description As String
	End Class
End Namespace
