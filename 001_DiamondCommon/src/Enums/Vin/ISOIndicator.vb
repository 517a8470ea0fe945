' Names the ISO vehicle attribute indicators, numbered from AntiLock = 0. AntiTheft through
' Restraint have the same values 1 to 8 as in VehicleInfoLookupIndicatorType. AntiLock is 0 here
' but 9 there, so AntiLock values cannot be cast between the two.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Vin
<Serializable()>
<DataContract(Name:="ISOIndicator")>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/vin")>
<XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/vin")>
<SoapType(Namespace:="http://www.ralrolor.com/common/enums/vin")>
Public Enum ISOIndicator
	<EnumMember(Value:="0")> AntiLock = 0
	<EnumMember(Value:="1")> AntiTheft
	<EnumMember(Value:="2")> BodyType
	<EnumMember(Value:="3")> ClassCode
	<EnumMember(Value:="4")> Cylinders
	<EnumMember(Value:="5")> DayLights
	<EnumMember(Value:="6")> EngineType
	<EnumMember(Value:="7")> Perform
	<EnumMember(Value:="8")> Restraint
End Enum
End Namespace
