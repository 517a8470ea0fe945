' Implicit values 0 to 3 match their EnumMember strings, so Open, at 0, is what an unset field
' holds.
Imports System.Runtime.Serialization

Namespace Enums.PaymentProcessor
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Enum BatchStatusType
        <EnumMember(Value:="0")> Open
        <EnumMember(Value:="1")> Sent
        <EnumMember(Value:="2")> Received
        <EnumMember(Value:="3")> Completed
    End Enum
End Namespace
