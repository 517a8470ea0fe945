' Three enums list ordered steps with implicit values counting up from 0, each echoed by its
' EnumMember string. ModifierStaticLoadOrder and ModifierLoadSetupOrder both use the names
' ModifierGroup, ModifierOption and ModifierTypeVersion but give them different values.
' ModifierTypeVersion, for example, is 1 in the first and 4 in the second, so a number means
' something only alongside its enum type.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Modifiers
    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers")> _
    <DataContractAttribute(Name:="ModifierLoadOrder")> _
    Public Enum ModifierLoadOrder
        <EnumMember(Value:="0")> ModifierLink
        <EnumMember(Value:="1")> Modifier
        ''' <summary>
        ''' MaxModifierNum comes last with value 2, which equals the number of members before it.
        ''' </summary>
        <EnumMember(Value:="2")> MaxModifierNum
    End Enum

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers")> _
    <DataContractAttribute(Name:="ModifierStaticLoadOrder")> _
    Public Enum ModifierStaticLoadOrder
        <EnumMember(Value:="0")> ModifierGroup
        <EnumMember(Value:="1")> ModifierTypeVersion
        <EnumMember(Value:="2")> ModifierOption
    End Enum

    <Serializable()> _
    <XmlType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    XmlRoot([Namespace]:="http://www.ralrolor.com/common/enums/modifiers"), _
    SoapType([Namespace]:="http://www.ralrolor.com/common/enums/modifiers")> _
    <DataContractAttribute(Name:="ModifierLoadSetupOrder")> _
    Public Enum ModifierLoadSetupOrder
        <EnumMember(Value:="0")> ModifierGroup
        ''' <summary>
        ''' This member has value 1 and only shares its name with the ModifierLevel enum type.
        ''' </summary>
        <EnumMember(Value:="1")> ModifierLevel
        <EnumMember(Value:="2")> ModifierOption
        <EnumMember(Value:="3")> ModifierType
        <EnumMember(Value:="4")> ModifierTypeVersion
        <EnumMember(Value:="5")> ModifierOptionLink
    End Enum
End Namespace
