' Fields a policy search can match on, with PolicyNumber at 0. The data contract name is the
' plural PolicySearchTypes.
Imports System.Runtime.Serialization
Namespace Enums.Web

<DataContract(Name:="PolicySearchTypes")>
<Serializable()>
Public Enum PolicySearchType
	<EnumMember(Value:="0")> PolicyNumber
	<EnumMember(Value:="1")> QuoteNumber
	<EnumMember(Value:="2")> PolicyHolderFullName
	<EnumMember(Value:="3")> PolicyHolderFirstName
	<EnumMember(Value:="4")> PolicyHolderLastName
End Enum
End Namespace
