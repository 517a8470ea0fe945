' Limits file numbers to policy or claim, unlike DrawerType, which also has Quote; NA is the
' default 0.
Imports System.ComponentModel
Imports System.Runtime.Serialization

Namespace Enums.ImageRight

    ''' <summary>
    ''' Defines the valid file number types
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ImageRight.FileNumberType")>
    Public Enum FileNumberType As Byte

        ''' <summary>
        ''' Hidden from browsable lists.
        ''' </summary>
        <EnumMember(Value:="0")>
        <Browsable(False)>
        NA = 0

        <EnumMember(Value:="1")>
        Policy = 1

        <EnumMember(Value:="2")>
        Claim = 2

    End Enum

End Namespace
