' Implicit values 0 to 2 match the EnumMember strings, and NA's Description gives it the display
' label N/A.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.PaymentProcessor
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Enum BatchFileContentType
        <EnumMember(Value:="0"), Description("N/A")> NA
        <EnumMember(Value:="1")> Sent
        <EnumMember(Value:="2")> Received
    End Enum
End Namespace
