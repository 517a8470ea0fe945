' Navigation direction, numbered implicitly as NA 0, Forward 1 and Backward 2.
Imports System.Runtime.Serialization
Namespace Enums.Web
Public Enum NavigationDirectionEnum
    <EnumMember(Value:="0")> NA
    <EnumMember(Value:="1")> Forward
    <EnumMember(Value:="2")> Backward
End Enum
End Namespace
