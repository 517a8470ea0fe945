' Lists the vehicle rating screen layouts, from personal vehicles to leasing or rental. Numbering
' starts at 1, so no member is zero, and each serializes as its numeric string.
Imports System.Runtime.Serialization

Namespace Enums.VehicleRatingType

<Serializable()>
<DataContract(Name:="VehicleRatingScreenConfigurationType")>
Public Enum VehicleRatingScreenConfigurationType
	<EnumMember(Value:="1")> PersonalVehicleType = 1
	<EnumMember(Value:="2")> TruckTractorTrailer
	<EnumMember(Value:="3")> PublicAuto
	<EnumMember(Value:="4")> MobileHome
	<EnumMember(Value:="5")> MobileEquipment
	<EnumMember(Value:="6")> Motorcycle
	<EnumMember(Value:="7")> FuneralDirector
	<EnumMember(Value:="8")> GolfCartLowSpeedVehicles
	<EnumMember(Value:="9")> DriverTraining
	<EnumMember(Value:="10")> LeasingOrRental
End Enum
End Namespace
