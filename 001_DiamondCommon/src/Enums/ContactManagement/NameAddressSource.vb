' Which record a contact name or address came from.
Imports System.Runtime.Serialization

Namespace Enums.ContactManagement
''' <summary>
''' Contact Management Name Address Source
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="ContactManagementNameAddressSource", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
Public Enum NameAddressSource As Integer

    <EnumMember(Value:="0")> Unassigned = 0
    <EnumMember(Value:="1")> Contact = 1
    <EnumMember(Value:="2")> Pilot = 2

End Enum
End Namespace
