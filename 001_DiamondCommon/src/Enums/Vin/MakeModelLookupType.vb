' How a make and model lookup is keyed: by year, make and model, by VIN, or by VIN and serial
' number. NotAssigned is 0.
Imports System.Runtime.Serialization

Namespace Enums.Vin
<Serializable()>
<DataContract(Name:="PremiumBasisCode")>
Public Enum MakeModelLookupType
	<EnumMember(Value:="0")> NotAssigned = 0
	<EnumMember(Value:="1")> LookupUsingYearMakeModel
	<EnumMember(Value:="2")> LookupUsingVin
	<EnumMember(Value:="3")> LookupUsingVinAndSerialNum
End Enum
End Namespace
