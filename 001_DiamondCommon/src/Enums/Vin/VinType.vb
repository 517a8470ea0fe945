' Names the VIN data provider. Every member has an explicit value equal to its EnumMember string,
' and the XML attributes use the same namespace as ISOIndicator.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Vin
<Serializable()>
<DataContract(Name:="VinType")>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/vin")>
<XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/vin")>
<SoapType(Namespace:="http://www.ralrolor.com/common/enums/vin")>
Public Enum VinType
	<EnumMember(Value:="0")> ISO = 0
	<EnumMember(Value:="1")> AIS = 1
	<EnumMember(Value:="2")> Polk = 2
	<EnumMember(Value:="3")> VICC = 3
End Enum
End Namespace
