' Gives the airbag deployed answer as codes 0 to 2, each with a lowercase Description text;
' Unknown at 0 is the value of an unset field.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable()>
    <DataContractAttribute(Name:="ACDAirbagDeployed")>
    Public Enum ACDAirbagDeployed As Integer
        <EnumMember(Value:="0")> <Description("unknown")> Unknown = 0
        <EnumMember(Value:="1")> <Description("yes")> Yes = 1
        <EnumMember(Value:="2")> <Description("no")> No = 2
    End Enum
End Namespace
