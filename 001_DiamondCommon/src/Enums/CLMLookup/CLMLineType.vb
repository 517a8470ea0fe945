' Gives line types as Integer codes 0 to 5, with GeneralLiability at 0 as the default of an unset
' field; the brackets around Package only escape the identifier and don't change its name.
Imports System.Runtime.Serialization

Namespace Enums.CLMLookup
    <Serializable()>
    <DataContractAttribute(Name:="CLMLineType")>
    Public Enum CLMLineType As Integer
        <EnumMember(Value:="0")> GeneralLiability = 0
        <EnumMember(Value:="1")> Building = 1
        <EnumMember(Value:="2")> Contents = 2
        <EnumMember(Value:="3")> Crime = 3
        <EnumMember(Value:="4")> [Package] = 4
        <EnumMember(Value:="5")> AgriculturalGeneralLiability = 5
    End Enum
End Namespace
