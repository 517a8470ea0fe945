' Scopes lookups by area, with -1 for all and 3 unassigned. Inside this namespace an unqualified
' Type resolves to this enum before System.Type, so other code here must qualify System.Type.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization

Namespace Enums.Lookup

<XmlType(Namespace:="http://www.kestrel.example/common/enums/Lookup")>
<XmlRoot(Namespace:="http://www.kestrel.example/common/enums/Lookup")>
<SoapType(Namespace:="http://www.kestrel.example/common/enums/Lookup")>
<Serializable()>
<DataContract(Name:="Type")>
Public Enum Type

    <EnumMember(Value:="-1")>
    All = -1
    <EnumMember(Value:="0")>
    Policy = 0
    <EnumMember(Value:="1")>
    Claim = 1
    <EnumMember(Value:="2")>
    Agency = 2
    <EnumMember(Value:="4")>
    Billing = 4
    <EnumMember(Value:="5")>
    Suspense = 5
    <EnumMember(Value:="6")>
    RefundChecks = 6

End Enum
End Namespace
