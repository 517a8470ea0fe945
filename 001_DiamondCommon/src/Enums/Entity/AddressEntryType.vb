' Roles an entity's address can play. The enum is exposed to XML and SOAP serialization under one
' shared entity-enum namespace, as well as to data contracts.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Entity
    <Serializable(), XmlRoot(Namespace:="http://www.ralrolor.com/common/enums/entity"),
     XmlType(Namespace:="http://www.ralrolor.com/common/enums/entity"),
     SoapType(Namespace:="http://www.ralrolor.com/common/enums/entity")>
    <DataContract(Name:="AddressEntryType")>
    Public Enum AddressEntryType
        ''' <summary>
        ''' Members are listed alphabetically, not by value; the explicit numbers, from -1 for Other
        ''' to 4, fix what is stored.
        ''' </summary>
        <EnumMember(Value:="2")> Billing = 2
        <EnumMember(Value:="4")> HumanResource = 4
        <EnumMember(Value:="-1")> Other = -1
        <EnumMember(Value:="1")> Primary = 1
        <EnumMember(Value:="3")> Shipping = 3
        <EnumMember(Value:="0")> Unknown = 0
    End Enum
End Namespace
