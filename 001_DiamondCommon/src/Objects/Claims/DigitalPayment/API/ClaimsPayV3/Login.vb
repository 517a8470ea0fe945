' Data contracts for a login exchange. The Request nests user_name, password and version under
' user_auth. The Response returns an id, a module_name and a name_value_list of user settings,
' along with name, number and description. Every member sets EmitDefaultValue to False, so a
' string still Nothing is left out of the serialized output. Nested objects are created with New,
' so unless a caller sets them to Nothing they are written, even as an empty object.
Imports System.Runtime.Serialization

Namespace Objects.Claims.DigitalPayment.API.ClaimsPayV3
	Public Class Login

		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Request
			<DataMember(Name:="user_auth", EmitDefaultValue:=False)>
			Public Property user_auth As New UserAuthentication
		End Class

		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class UserAuthentication
			<DataMember(Name:="user_name", EmitDefaultValue:=False)>
			Public Property user_name As String

			<DataMember(Name:="password", EmitDefaultValue:=False)>
			Public Property password As String

			<DataMember(Name:="version", EmitDefaultValue:=False)>
			Public Property version As String = "1"
		End Class

		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class NameValueList
			<DataMember(Name:="user_id", EmitDefaultValue:=False)>
			Public Property user_id As New NameValue

			<DataMember(Name:="user_name", EmitDefaultValue:=False)>
			Public Property user_name As New NameValue

			<DataMember(Name:="user_language", EmitDefaultValue:=False)>
			Public Property user_language As New NameValue

			<DataMember(Name:="user_currency_id", EmitDefaultValue:=False)>
			Public Property user_currency_id As New NameValue

			<DataMember(Name:="user_is_admin", EmitDefaultValue:=False)>
			Public Property user_is_admin As New NameValue

			<DataMember(Name:="user_default_team_id", EmitDefaultValue:=False)>
			Public Property user_default_team_id As New NameValue

			<DataMember(Name:="user_default_dateformat", EmitDefaultValue:=False)>
			Public Property user_default_dateformat As New NameValue

			<DataMember(Name:="user_default_timeformat", EmitDefaultValue:=False)>
			Public Property user_default_timeformat As New NameValue

			<DataMember(Name:="user_number_seperator", EmitDefaultValue:=False)>
			Public Property user_number_seperator As New NameValue

			<DataMember(Name:="user_decimal_seperator", EmitDefaultValue:=False)>
			Public Property user_decimal_seperator As New NameValue

			<DataMember(Name:="mobile_max_list_entries", EmitDefaultValue:=False)>
			Public Property mobile_max_list_entries As New NameValue

			<DataMember(Name:="mobile_max_subpanel_entries", EmitDefaultValue:=False)>
			Public Property mobile_max_subpanel_entries As New NameValue

			<DataMember(Name:="user_currency_name", EmitDefaultValue:=False)>
			Public Property user_currency_name As New NameValue

			<Serializable>
			<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
			Public Class NameValue
				<DataMember(Name:="name", EmitDefaultValue:=False)>
				Public Property name As String

				<DataMember(Name:="value", EmitDefaultValue:=False)>
				Public Property value As String
			End Class
		End Class

		<Serializable>
		<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
		Public Class Response

			<DataMember(Name:="id", EmitDefaultValue:=False)>
			Public Property id As String

			<DataMember(Name:="module_name", EmitDefaultValue:=False)>
			Public Property module_name As String

			<DataMember(Name:="name_value_list", EmitDefaultValue:=False)>
			Public Property name_value_list As New NameValueList

			''' <summary>
			''' These three members repeat ResponseBase's members rather than inheriting them, so a
			''' change to one class is not reflected in the other.
			''' </summary>
			<DataMember(Name:="name", EmitDefaultValue:=False)>
			Public Property name As String

			<DataMember(Name:="number", EmitDefaultValue:=False)>
			Public Property number As String

			<DataMember(Name:="description", EmitDefaultValue:=False)>
			Public Property description As String

		End Class
	End Class
End Namespace
