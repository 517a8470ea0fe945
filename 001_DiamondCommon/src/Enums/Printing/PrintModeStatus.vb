' Immediate or batch print mode; Immediate is 0, so an unset field defaults to Immediate.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintModeStatus")>
    Public Enum PrintModeStatus
        <Runtime.Serialization.EnumMember(Value:="0")>
        Immediate = 0
        <Runtime.Serialization.EnumMember(Value:="1")>
        Batch = 1
    End Enum
End Namespace
