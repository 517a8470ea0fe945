' Online or offline state of a print client. There is no 0 member, so the default value is
' undeclared.
Namespace Enums.Printing
    <Serializable()> <Runtime.Serialization.DataContract(Name:="PrintClientStatus")>
    Public Enum PrintClientStatus
        <Runtime.Serialization.EnumMember(Value:="1")>
        OnLine = 1
        <Runtime.Serialization.EnumMember(Value:="2")>
        OffLine = 2
    End Enum
End Namespace
