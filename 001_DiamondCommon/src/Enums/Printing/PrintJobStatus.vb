' States of a print job. Initial is 0, so a fresh unset job reads as Initial.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintJobStatus")>
    Public Enum PrintJobStatus

        <Runtime.Serialization.EnumMember(Value:="0")>
        Initial = 0

        <Runtime.Serialization.EnumMember(Value:="1")>
        Pending = 1

        <Runtime.Serialization.EnumMember(Value:="2")>
        Assigned = 2

        <Runtime.Serialization.EnumMember(Value:="3")>
        Printing = 3

        <Runtime.Serialization.EnumMember(Value:="4")>
        Complete = 4

        <Runtime.Serialization.EnumMember(Value:="5")>
        ErrorOccurred = 5

        <Runtime.Serialization.EnumMember(Value:="6")>
        Deleted = 6

        ''' <summary>
        ''' The numbers are fixed identifiers, not an ordering: Queued is 7 yet sorts after Complete
        ''' 4, so comparing statuses with &lt; or &gt; does not follow the names.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="7")>
        Queued = 7

        <Runtime.Serialization.EnumMember(Value:="8")>
        Reprint = 8

        ''' <summary>
        ''' UnassignedReprocess and AssignedReprocess are separate values 9 and 10; they do not
        ''' reuse Pending 1 or Assigned 2.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="9")>
        UnassignedReprocess = 9

        <Runtime.Serialization.EnumMember(Value:="10")>
        AssignedReprocess = 10
    End Enum
End Namespace
