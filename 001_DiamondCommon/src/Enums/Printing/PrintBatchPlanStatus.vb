' Whether a print batch plan is active or inactive. Neither member is 0, so the default value is
' undeclared.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintBatchPlanStatus")>
    Public Enum PrintBatchPlanStatus
        <Runtime.Serialization.EnumMember(Value:="1")>
        Active = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        Inactive = 2
    End Enum
End Namespace
