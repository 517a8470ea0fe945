' Holds sparse vendor numbers declared out of order (26, 36, 31); a name shared with InterfaceType
' carries a different number there, so never cast between them.
Imports System.ComponentModel
Imports System.Runtime.Serialization
Namespace Enums.Interface
<Serializable>
<DataContract(Name:="InterfaceVendor")>
Public Enum InterfaceVendor

    <EnumMember([Value]:="26")>
    <Description("One Inc.")>
    OneInc = 26

    <EnumMember([Value]:="36")>
    <Description("Dream Payments")>
    DreamPayments = 36

    <EnumMember([Value]:="31")>
    <Description("Fiserv")>
    Fiserv = 31

End Enum
End Namespace
