' Names sex categories numbered 0 to 3 by declaration order, with None as the default and
' NonSpecified as the separate value 3.
Imports System.Runtime.Serialization

Namespace Enums
    <Serializable()>
    <DataContract(Name:="SexCategory")>
    Public Enum SexCategory
        <EnumMember(Value:="0")>
        None

        <EnumMember(Value:="1")>
        Male

        <EnumMember(Value:="2")>
        Female

        <EnumMember(Value:="3")>
        NonSpecified
    End Enum
End Namespace
