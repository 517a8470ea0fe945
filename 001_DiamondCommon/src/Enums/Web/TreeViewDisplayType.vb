Imports System.Runtime.Serialization
Namespace Enums.Web
    ''' <summary>
    ''' Used to determine how TreeViews should be displayed.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="TreeViewDisplayType")> _
    Public Enum TreeViewDisplayType
        ''' <summary>
        ''' Visible is 0, so an unset field reads as Visible, not Invisible.
        ''' </summary>
        <EnumMember(Value:="0")> Visible = 0
        <EnumMember(Value:="1")> Invisible = 1
        <EnumMember(Value:="2")> SubTree = 2
        <EnumMember(Value:="3")> ExpandedSubTree = 3
        <EnumMember(Value:="4")> Expanded = 4
    End Enum
End Namespace
