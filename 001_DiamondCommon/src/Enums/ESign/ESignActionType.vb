Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' The type is byte-backed, and the three envelope actions take 1 to 3 by position after NA.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ESignActionType")> _
Public Enum ESignActionType As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' Create And Send Envelope
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> CreateAndSendEnvelope
    ''' <summary>
    ''' Void Envelope
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> VoidEnvelope
    ''' <summary>
    ''' Resend Envelope
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> ResendEnvelope
End Enum
End Namespace
