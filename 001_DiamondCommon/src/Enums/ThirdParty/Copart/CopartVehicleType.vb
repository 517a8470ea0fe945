' Classifies a vehicle as one of twelve kinds, from Automobile to Trailer, with NA as 0.
Namespace Enums.ThirdParty.Copart
	<Serializable, System.Runtime.Serialization.DataContract(Name:="CopartVehicleType")>
	Public Enum CopartVehicleType
		''' <summary>
		''' Values are explicit and contiguous from 0 to 12, and each EnumMember string equals its
		''' number, so a new kind would take 13.
		''' </summary>
		<System.Runtime.Serialization.EnumMember(Value:="0")> NA = 0
		<System.Runtime.Serialization.EnumMember(Value:="1")> Automobile = 1
		<System.Runtime.Serialization.EnumMember(Value:="2")> ATV = 2
		<System.Runtime.Serialization.EnumMember(Value:="3")> DirtBike = 3
		<System.Runtime.Serialization.EnumMember(Value:="4")> HeavyDutyTruck = 4
		<System.Runtime.Serialization.EnumMember(Value:="5")> IndustrialEquipment = 5
		<System.Runtime.Serialization.EnumMember(Value:="6")> Jetski = 6
		<System.Runtime.Serialization.EnumMember(Value:="7")> MediumDutyBoxTruck = 7
		<System.Runtime.Serialization.EnumMember(Value:="8")> Marine = 8
		<System.Runtime.Serialization.EnumMember(Value:="9")> Motorcycle = 9
		<System.Runtime.Serialization.EnumMember(Value:="10")> RecreationalVehicle = 10
		<System.Runtime.Serialization.EnumMember(Value:="11")> Snowmobile = 11
		<System.Runtime.Serialization.EnumMember(Value:="12")> Trailer = 12
	End Enum
End Namespace
