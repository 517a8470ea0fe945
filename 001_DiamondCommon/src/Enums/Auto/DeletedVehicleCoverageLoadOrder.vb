' Two positions for deleted vehicle coverage loading: VehicleCoverageLink at 0, Coverage at 1.
Imports System.Runtime.Serialization

Namespace Enums.Auto
<DataContract(Name:="DeletedVehicleCoverageLoadOrder")>
<Serializable()>
Public Enum DeletedVehicleCoverageLoadOrder
    <EnumMember(Value:="0")> VehicleCoverageLink
    <EnumMember(Value:="1")> Coverage
End Enum
End Namespace
