' Holds two fixed values for an inspected-by user: NA at 0 and Other at the negative -3.
Namespace Enums.Inspection
<Serializable()>
<Runtime.Serialization.DataContract(Name:="InspectedByUsersId")>
Public Enum InspectedByUsersId

    <Runtime.Serialization.EnumMember(Value:="0")>
    NA = 0

    <Runtime.Serialization.EnumMember(Value:="-3")>
    Other = -3

End Enum
End Namespace
