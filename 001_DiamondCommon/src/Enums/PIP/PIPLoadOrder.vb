' Two members with implicit values 0 and 1 that match their EnumMember strings.
Imports System.Runtime.Serialization

Namespace Enums.PIP
    <DataContractAttribute(Name:="PIPLoadOrder")> _
    <Serializable()> _
    Public Enum PIPLoadOrder
        <EnumMember(Value:="0")> PIP
        <EnumMember(Value:="1")> Name
    End Enum
End Namespace
