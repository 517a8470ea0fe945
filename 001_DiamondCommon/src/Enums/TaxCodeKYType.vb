' KY tax code kinds with NotAssigned at 0. CityAndCounty is the separate value 5, since City Or
' County (1 Or 2) gives 3, which is State.
Imports System.Runtime.Serialization

Namespace Enums
<Serializable(), DataContract(Name:="TaxCodeKYType")> _
Public Enum TaxCodeKYType
    <EnumMember(Value:="0")> NotAssigned = 0
    <EnumMember(Value:="1")> City = 1
    <EnumMember(Value:="2")> County = 2
    <EnumMember(Value:="3")> State = 3
    <EnumMember(Value:="4")> ProcessingCollectionFee = 4
    <EnumMember(Value:="5")> CityAndCounty = 5
End Enum
End Namespace
