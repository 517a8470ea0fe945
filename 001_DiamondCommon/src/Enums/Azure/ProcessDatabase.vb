' Selects which database or databases a process uses, valued 0, 1 and 2 with Both at 2; an unset
' field defaults to the first member.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.Azure

<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0/Azure")>
<Serializable()>
Public Enum ProcessDatabase
    <EnumMember(Value:="0")>
    <Description("Diamond")> Diamond

    <EnumMember(Value:="1")>
    <Description("Archive")> Archive

    <EnumMember(Value:="2")>
    <Description("Both")> Both
End Enum

End Namespace
