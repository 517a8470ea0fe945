' Names the vehicle attribute that a lookup indicator refers to, such as anti-theft, body type,
' cylinders or stability control. Numbering starts at AntiTheft = 1, so there is no zero member
' and a default-initialised value matches none of them. The XML, SOAP and data contract attributes
' put it in the same XML namespace as VehicleInfoLookupType.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Namespace Enums.VehicleInfoLookupType
<Serializable()>
<XmlType(Namespace:="http://www.ralrolor.com/common/enums/vehicleinfolookuptype")>
<XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/vehicleinfolookuptype")>
<SoapType(Namespace:="http://www.ralrolor.com/common/enums/vehicleinfolookuptype")>
<DataContract(Name:="VehicleInfoLookupIndicatorType")>
Public Enum VehicleInfoLookupIndicatorType
    <EnumMember(Value:="1")> AntiTheft = 1
    <EnumMember(Value:="2")> BodyType
    <EnumMember(Value:="3")> ClassCode
    <EnumMember(Value:="4")> Cylinders
    <EnumMember(Value:="5")> DayLights
    <EnumMember(Value:="6")> EngineType
    <EnumMember(Value:="7")> Perform
    <EnumMember(Value:="8")> Restraint
    <EnumMember(Value:="9")> AntiLock
    <EnumMember(Value:="10")> DriveTrain
    <EnumMember(Value:="11")> BodyStyle
    <EnumMember(Value:="12")> ElectronicStabilityControl
    <EnumMember(Value:="13")> LiabilitySurchargeGroup
    <EnumMember(Value:="14")> VehicleType
End Enum
End Namespace
