' Street number parity options; EvenNumbers is 0 and is therefore the default of an unset field.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TaxCodeStreetNumberType")> _
Public Enum TaxCodeStreetNumberType
    <EnumMember(Value:="0")> EvenNumbers = 0
    <EnumMember(Value:="1")> OddNumbers = 1
    <EnumMember(Value:="2")> Both = 2
End Enum
End Namespace
