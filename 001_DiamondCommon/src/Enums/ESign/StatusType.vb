Imports System
Imports System.Runtime.Serialization

Namespace Enums.ESign
''' <summary>
''' The contract name is ESignStatusType, not the type name. Members take their numbers by position
''' after NA. RemoteSigningInProgress 4, Expired 6, Voided 7 and CombinedSigningInProgress 8 share
''' their numbers with EnvelopeStatus.
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ESignStatusType")> _
Public Enum StatusType As Byte
    ''' <summary>
    ''' Not Applicable
    ''' </summary>
    <EnumMemberAttribute(Value:="0")> NA = 0
    ''' <summary>
    ''' E-Sign Complete
    ''' </summary>
    <EnumMemberAttribute(Value:="1")> ESignComplete
    ''' <summary>
    ''' E-Sign Declined
    ''' </summary>
    <EnumMemberAttribute(Value:="2")> ESignDeclined
    ''' <summary>
    ''' Sign On Paper
    ''' </summary>
    <EnumMemberAttribute(Value:="3")> SignOnPaper
    ''' <summary>
    ''' Remote Signing In Progress
    ''' </summary>
    <EnumMemberAttribute(Value:="4")> RemoteSigningInProgress
    ''' <summary>
    ''' Sign On Paper/Remote Signing Process canceled
    ''' </summary>
    <EnumMemberAttribute(Value:="5")> SignOnPaperRemoteSigningProcessCanceled
    ''' <summary>
    ''' Expired
    ''' </summary>
    <EnumMemberAttribute(Value:="6")> Expired
    ''' <summary>
    ''' Voided
    ''' </summary>
    <EnumMemberAttribute(Value:="7")> Voided
    ''' <summary>
    ''' Combined Signing In Progress
    ''' </summary>
    <EnumMemberAttribute(Value:="8")> CombinedSigningInProgress
End Enum
End Namespace
