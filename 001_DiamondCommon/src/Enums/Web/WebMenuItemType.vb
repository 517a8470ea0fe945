' Kinds of menu entry, from submenus, controls and URLs to separators, commands and roots, each
' pinned to an explicit value from 0 to 8 that its EnumMember string repeats.
Imports System.Runtime.Serialization
Namespace Enums.Web
    ''' <summary>
    ''' Describes how each menu item should be treated.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="WebMenuItemType")> _
    Public Enum WebMenuItemType
        <EnumMember(Value:="0")> Menu = 0
        <EnumMember(Value:="1")> Control = 1
        <EnumMember(Value:="2")> URL = 2
        <EnumMember(Value:="3")> Separator = 3
        <EnumMember(Value:="4")> Command = 4
        <EnumMember(Value:="5")> Root = 5
        <EnumMember(Value:="6")> Action = 6
        <EnumMember(Value:="7")> ComposerControl = 7
        <EnumMember(Value:="8")> RootCommand = 8
    End Enum
End Namespace
