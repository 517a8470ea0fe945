' Two positions for deleted motorcycle coverage loading: MotorcycleCoverageLink at 0, Coverage at
' 1.
Imports System.Runtime.Serialization

Namespace Enums.Auto
<DataContract(Name:="DeletedMotorcycleCoverageLoadOrder")>
<Serializable()>
Public Enum DeletedMotorcycleCoverageLoadOrder
    <EnumMember(Value:="0")> MotorcycleCoverageLink
    <EnumMember(Value:="1")> Coverage
End Enum
End Namespace
