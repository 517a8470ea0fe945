' Defines the serialized status values of a batch endorsement, where each EnumMember text equals
' the member's integer value, so Applying takes 1 implicitly after Unknown = 0.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.BatchEndorsements

    <Serializable()> _
    <DataContract(Name:="BatchEndorsementStatus")> _
    Public Enum BatchEndorsementStatus

        <EnumMember(Value:="0")> _
        Unknown = 0

        <EnumMember(Value:="1")>
        Applying

        <EnumMember(Value:="2")>
        Applied

        ''' <summary>
        ''' The Description attribute supplies the spaced display text for value 3.
        ''' </summary>
        <EnumMember(Value:="3"),
         Description("Failed To Apply")>
        FailedToApply

    End Enum

End Namespace
