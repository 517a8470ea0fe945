' Result of a VIN validation. The zero default is Invalid, so an unset status reads as invalid
' rather than undetermined.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Vin
<Serializable()>
<DataContract(Name:="VinValidateStatus")>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/vin")>
<XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/vin")>
<SoapType(Namespace:="http://www.ralrolor.com/common/enums/vin")>
Public Enum VinValidateStatus
	<EnumMember(Value:="0")> Invalid = 0
	<EnumMember(Value:="1")> Valid = 1
	<EnumMember(Value:="2")> Undetermined = 2
End Enum
End Namespace
