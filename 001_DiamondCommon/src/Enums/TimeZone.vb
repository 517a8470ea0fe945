' Time zones valued 1 to 7 in alphabetical order rather than by offset; no member is 0, so a
' default field names no zone.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TimeZone")> _
Public Enum TimeZone
    <EnumMember(Value:="1")> Atlantic = 1
    <EnumMember(Value:="2")> Alaska = 2
    <EnumMember(Value:="3")> Central = 3
    <EnumMember(Value:="4")> Eastern = 4
    <EnumMember(Value:="5")> Hawaii = 5
    <EnumMember(Value:="6")> Mountain = 6
    <EnumMember(Value:="7")> Pacific = 7
End Enum
End Namespace
