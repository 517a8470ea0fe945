' Tracks an inspection's progress as a Short: NA as the default, then Requested, Pending_UW_Review
' and Completed in that numeric order.
Namespace Enums.Inspection
<Serializable()>
<Runtime.Serialization.DataContract(Name:="InspectionStatusType")>
Public Enum InspectionStatusType As Short

    <Runtime.Serialization.EnumMember(Value:="0")>
    NA = 0

    <Runtime.Serialization.EnumMember(Value:="1")>
    Requested = 1

    <Runtime.Serialization.EnumMember(Value:="2")>
    Pending_UW_Review = 2

    <Runtime.Serialization.EnumMember(Value:="3")>
    Completed = 3

End Enum
End Namespace
