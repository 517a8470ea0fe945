Imports System.Runtime.Serialization
Namespace Enums.Web
    ''' <summary>
    ''' Used to describe the type of menu tree to be used.
    ''' </summary>
    <Serializable()> _
    <DataContract(Name:="WebMenuType")> _
    Public Enum WebMenuType
        ''' <summary>
        ''' Horizontal is 0, so an unset menu type field reads as Horizontal.
        ''' </summary>
        <EnumMember(Value:="0")> Horizontal = 0
        <EnumMember(Value:="1")> Vertical = 1
        <EnumMember(Value:="2")> Context = 2
    End Enum
End Namespace
