' How often printing runs, including a manual option. No member is 0, so a field must be assigned
' before serializing.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintFrequency")>
    Public Enum PrintFrequency
        <Runtime.Serialization.EnumMember(Value:="1")>
        Daily = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        Weekly = 2
        <Runtime.Serialization.EnumMember(Value:="3")>
        Monthly = 3
        <Runtime.Serialization.EnumMember(Value:="4")>
        Manual = 4
    End Enum
End Namespace
