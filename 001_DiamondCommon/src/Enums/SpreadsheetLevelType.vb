' Two claim levels, each serialized as its number in string form.
Namespace Enums

    Public Enum SpreadsheetLevelType
        <Runtime.Serialization.EnumMember(Value:="1")> ClaimVehicle = 1
        <Runtime.Serialization.EnumMember(Value:="2")> ClaimProperty = 2
    End Enum

End Namespace
