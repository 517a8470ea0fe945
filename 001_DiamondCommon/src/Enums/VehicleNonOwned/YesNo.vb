' Three-way answer for non-owned vehicles: Neither 0, Yes 1 and No -1.
Namespace Enums.VehicleNonOwned

Public Enum YesNo
	Neither
	Yes = 1
	No = -1
End Enum
End Namespace
