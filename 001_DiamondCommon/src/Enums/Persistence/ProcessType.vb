' Two members, Load at 0 and Save at 1, match their EnumMember strings; the enum is not marked
' Serializable.
Imports System.Runtime.Serialization

Namespace Enums.Persistence
    <DataContractAttribute(Name:="ProcessType", [Namespace]:="http://www.ralrolor.com/common/objects/1.0Persistence")> _
    Public Enum ProcessType
        <EnumMember(Value:="0")> Load
        <EnumMember(Value:="1")> Save
    End Enum
End Namespace
