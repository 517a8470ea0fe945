' Names which make and model lookup combo a value belongs to: year, make, model, body type, doors,
' fuel, drive and cylinders, with NotAssigned as 0.
Imports System.Runtime.Serialization

Namespace Enums.Vin
<Serializable()>
<DataContract(Name:="PremiumBasisCode")>
Public Enum MakeModelLookupComboType
	<EnumMember(Value:="0")> NotAssigned = 0
	<EnumMember(Value:="1")> Year
	<EnumMember(Value:="2")> Make
	<EnumMember(Value:="3")> Model
	<EnumMember(Value:="4")> BodyTypeId
	<EnumMember(Value:="5")> Doors
	<EnumMember(Value:="6")> FuelType
	<EnumMember(Value:="7")> DriveType
	<EnumMember(Value:="8")> Cylinders
End Enum
End Namespace
