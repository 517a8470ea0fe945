' Single-member enum. Modifier is pinned to 1, so no member is 0, the default value.
#Region " Imports "

Imports System.Runtime.Serialization

#End Region

Namespace Enums

#Region " AirportProcessingData Enumerator "

	<Serializable, DataContract(Name:="AirportProcessingData")>
	Public Enum AirportProcessingData
		<EnumMember(Value:="1")> Modifier = 1
	End Enum

#End Region

End Namespace
