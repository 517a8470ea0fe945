' Kinds of workflow view; every member except NA carries a Description attribute holding a
' readable label such as "Agency View".
Imports System.ComponentModel
Imports System.Runtime.Serialization
Namespace Enums.Web
    <Serializable()> _
    <DataContract(Name:="WorkflowControllerType")> _
    Public Enum WorkflowControllerType
        <EnumMember(Value:="-1")> NA = -1
        ''' <summary>
        ''' Only NA has an initializer, so this member is -1 plus 1, or 0, which is the type's
        ''' default, and each later member adds one, up to 6.
        ''' </summary>
        <EnumMember(Value:="0")> <Description("Agency View")> AgencyView
        <EnumMember(Value:="1")> <Description("Employee View")> EmployeeView
        <EnumMember(Value:="2")> <Description("Consumer View")> ConsumerView
        <EnumMember(Value:="3")> <Description("Workflow Configuration View")> WorkflowConfigurationView
        <EnumMember(Value:="4")> <Description("Menu Configuration View")> MenuConfigurationView
        <EnumMember(Value:="5")> <Description("One Page Workflow View")> OnePageWorkflowView
        <EnumMember(Value:="6")> <Description("Generic Workflow View")> GenericWorkflowView
    End Enum
End Namespace
