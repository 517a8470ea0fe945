' Status of an end-of-period process, stored as a Byte. Undetermined is 0, and Running, Completed
' and Failed follow as 1, 2 and 3.
Imports System.Runtime.Serialization

Namespace Enums.EndOfPeriod
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0/EndOfPeriod", Name:="ProcessStatusType")>
    Public Enum ProcessStatusType As Byte
        <EnumMember(Value:="0")> Undetermined = 0
        <EnumMember(Value:="1")> Running
        <EnumMember(Value:="2")> Completed
        <EnumMember(Value:="3")> Failed
    End Enum
End Namespace
