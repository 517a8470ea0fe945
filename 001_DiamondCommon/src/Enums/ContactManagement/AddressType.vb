' Contact address kinds, each serialized as its own number.
Imports System.Runtime.Serialization
Imports System.ComponentModel

Namespace Enums.ContactManagement
''' <summary>
''' Contact Management Address Type
''' </summary>
<Serializable()> _
<DataContractAttribute(Name:="AddressType")> _
Public Enum AddressType As Integer

    ''' <summary>
    ''' Unassigned is 0, the default, and Browsable(False) hides it from designer and property-grid
    ''' listings.
    ''' </summary>
    <EnumMember(Value:="0")> <Browsable(False)> Unassigned = 0

    <EnumMember(Value:="1")> Home = 1

    <EnumMember(Value:="2")> Business = 2

End Enum
End Namespace
