' DMV result transaction types, numbered 0 to 4, each serialized as its own number, with None as
' the default.
Imports System
Imports System.Runtime.Serialization

Namespace Enums.DMV
<Serializable()> _
<DataContractAttribute(Name:="ResultTransactionType")> _
Public Enum ResultTransactionType As Integer
    ''' <summary>
    ''' None
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> None = 0

    ''' <summary>
    ''' T and A have no summary text, unlike the other members.
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> T = 1

    <EnumMemberAttribute(Value:="2")> A = 2

    ''' <summary>
    ''' XLC
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> XLC = 3

    ''' <summary>
    ''' NBS
    ''' </summary>
    <EnumMemberAttribute(Value:="4")> NBS = 4

End Enum
End Namespace
