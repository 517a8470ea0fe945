' Two positions for deleted driver coverage loading: DriverCoverageLink at 0, Coverage at 1.
Imports System.Runtime.Serialization

Namespace Enums.Auto
<DataContract(Name:="DeletedDriverCoverageLoadOrder")>
<Serializable()>
Public Enum DeletedDriverCoverageLoadOrder
    <EnumMember(Value:="0")> DriverCoverageLink
    <EnumMember(Value:="1")> Coverage
End Enum
End Namespace
