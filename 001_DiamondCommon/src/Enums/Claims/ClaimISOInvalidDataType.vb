' Names three kinds of invalid data: name (1), address (2) and license plate (3). Each has a
' display Description, such as "License Plate".
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimISOInvalidDataType")>
	<Serializable()>
	Public Enum ClaimISOInvalidDataType
		<ComponentModel.Description("Name")>
		<EnumMember(Value:="1")> Name = 1
		<ComponentModel.Description("Address")>
		<EnumMember(Value:="2")> Address = 2
		<ComponentModel.Description("License Plate")>
		<EnumMember(Value:="3")> LicensePlate = 3
	End Enum
End Namespace
