' Ways to present workflow navigation, from none through tabs, tree view and accordion to stacked
' layouts, with explicit values 0 to 6 that the EnumMember strings repeat; None is the zero
' default.
Imports System.Runtime.Serialization
Namespace Enums.Web
    ''' <summary>
    ''' Indicates how workflow navigation will be displayed.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="WorkflowNavigationDisplayTypes")> _
    Public Enum WorkflowNavigationDisplayTypes
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Tab = 1
        <EnumMember(Value:="2")> TreeView = 2
        <EnumMember(Value:="3")> Accordion = 3
        <EnumMember(Value:="4")> Stacked = 4
        <EnumMember(Value:="5")> StackedCheckbox = 5
        <EnumMember(Value:="6")> ExpandedAccordion = 6
    End Enum
End Namespace
