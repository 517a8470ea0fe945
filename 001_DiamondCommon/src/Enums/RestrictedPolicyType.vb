' Marks whether a policy is restricted. NotAssigned is set to -1, so the default 0 means None
' rather than unassigned, and each member carries display text in Description.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums

    <Serializable()>
    <DataContract(Name:="RestrictedPolicyType")>
    Public Enum RestrictedPolicyType
        <EnumMember(Value:="-1")>
        <Description("Not Assigned")>
        NotAssigned = -1

        <EnumMember(Value:="0")>
        <Description("None")>
        None = 0

        <EnumMember(Value:="1")>
        <Description("Employee Policy")>
        EmployeePolicy = 1
    End Enum

End Namespace
