' Lists kinds of assembly. Each member pairs an EnumMember string equal to its number with
' human-readable Description text.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Composer.Enums.ProductExtension
  Public Enum AssemblyType
    <EnumMember(Value:="0"), Description("N\A")> NA = 0
    <EnumMember(Value:="1"), Description("Business")> Business = 1
    <EnumMember(Value:="2"), Description("Common")> Common = 2
    <EnumMember(Value:="3"), Description("Web")> Web = 3
  End Enum
End Namespace
