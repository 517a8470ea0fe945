' Endorsement is -1 and Reinstatement 0, the values CInt gives for True and False in Visual Basic.
Imports System.Runtime.Serialization

Namespace Enums.Billing
    <Serializable()>
    <System.Runtime.Serialization.DataContractAttribute(Name:="TrueFalseEnums")>
    Public Enum TrueFalseEnums As Integer
        <EnumMember(Value:="-1")> Endorsement = -1
        <EnumMember(Value:="0")> Reinstatement = 0
    End Enum
End Namespace
