' Underwriting levels, numbered from PolicyImage = 1 up to ClassificationType = 9, with no zero
' member.
Namespace Enums.Underwriting
Public Enum PolicyUnderwritingLevel
	PolicyImage = 1
	Vehicle
	Location
	Watercraft
	Driver
	AllDrivers
	AllVehicles
	AllWatercraft
	ClassificationType
End Enum
End Namespace
