' Roles an entity's name can play, with the same XML, SOAP and data-contract setup as the address
' roles. Other is -1 and Unknown is 0, and members are listed alphabetically with explicit
' numbers.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Entity
    <Serializable(), XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/entity"),
     XmlType(Namespace:="http://www.ralrolor.com/common/enums/entity"),
     SoapType(Namespace:="http://www.ralrolor.com/common/enums/entity")>
    <DataContract(Name:="NameEntryType")>
    Public Enum NameEntryType
        <EnumMember(Value:="2")> MainContact = 2
        <EnumMember(Value:="-1")> Other = -1
        <EnumMember(Value:="1")> Primary = 1
        <EnumMember(Value:="0")> Unknown = 0
    End Enum
End Namespace
