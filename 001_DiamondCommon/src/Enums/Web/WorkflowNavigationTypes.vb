Imports System.Runtime.Serialization
Namespace Enums.Web
    ''' <summary>
    ''' Indicates the type of navigation to use in the workflow.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="WorkflowNavigationTypes")> _
    Public Enum WorkflowNavigationTypes
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> Navigation = 1
        ''' <summary>
        ''' This is a separate code from Navigation, so a check for Navigation alone will not match
        ''' 2.
        ''' </summary>
        <EnumMember(Value:="2")> Navigation_HideBreadcrumbs = 2
        <EnumMember(Value:="3")> PopUp = 3
    End Enum
End Namespace
