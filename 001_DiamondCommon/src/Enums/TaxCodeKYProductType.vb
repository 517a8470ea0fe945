' Product lines for KY tax codes. Both is its own value 3, which equals PersonalLines Or
' CommercialLines (1 Or 2).
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TaxCodeKYProductType")> _
Public Enum TaxCodeKYProductType
    <EnumMember(Value:="0")> NotAssigned = 0
    <EnumMember(Value:="1")> PersonalLines = 1
    <EnumMember(Value:="2")> CommercialLines = 2
    <EnumMember(Value:="3")> Both = 3
End Enum
End Namespace
