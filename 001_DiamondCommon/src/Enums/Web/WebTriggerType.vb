Imports System.Runtime.Serialization
Namespace Enums.Web
    ''' <summary>
    ''' Used to determine what type of Trigger it is.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="WebTriggerType")> _
    Public Enum WebTriggerType
        <EnumMember(Value:="0")> None = 0
        <EnumMember(Value:="1")> ReloadPolicyIntoWorkflow = 1
        <EnumMember(Value:="2")> Field = 2
        ''' <summary>
        ''' Brackets escape the VB keyword Event; the serialized value is still "3".
        ''' </summary>
        <EnumMember(Value:="3")> [Event] = 3
        <EnumMember(Value:="4")> Add = 4
        <EnumMember(Value:="5")> Remove = 5
        <EnumMember(Value:="6")> OrderReportsOnNavigationForward = 6
        <EnumMember(Value:="7")> AccessRule = 7
        <EnumMember(Value:="8")> OrderReportsOnPreviousTab = 8
        ''' <summary>
        ''' Pre-save and post-save rule triggers are separate codes, 9 and 10; handling one does not
        ''' cover the other.
        ''' </summary>
        <EnumMember(Value:="9")> TriggerRulesPreTabSave = 9
        <EnumMember(Value:="10")> TriggerRulesPostTabSave = 10
        ''' <summary>
        ''' Triggers that act on one field alias each; a trigger loaded with several aliases is split
        ''' into one trigger per alias.
        ''' </summary>
        <EnumMember(Value:="11")> AccountsChangeTrigger = 11
        <EnumMember(Value:="12")> ManualBillingTrigger = 12
    End Enum
End Namespace
