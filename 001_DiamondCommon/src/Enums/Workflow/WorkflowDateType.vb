' Workflow date kinds, NA at 0 and DueDate at 1; the data contract sets only a namespace, so its
' name stays the type name.
Imports System.ComponentModel
Imports System.Runtime.Serialization


Namespace Enums.Workflow
    <Serializable()> _
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    Public Enum WorkflowDateType
        <EnumMember(Value:="0")> <Description("N/A")> NA = 0
        <EnumMember(Value:="1")> <Description("Due Date")> DueDate = 1
    End Enum
End Namespace
