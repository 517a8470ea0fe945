' Names the aircraft data kinds that are processed: additional interest, modifier and use,
' numbered 0 to 2 by declaration order.
#Region " Imports "


Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AircraftProcessingData Enumerator "

	<Serializable, DataContract(Name:="AircraftProcessingData")>
	Public Enum AircraftProcessingData
		<EnumMember(Value:="0")> AdditionalInterest
		<EnumMember(Value:="1")> Modifier
		<EnumMember(Value:="2")> Use
	End Enum

#End Region

End Namespace
