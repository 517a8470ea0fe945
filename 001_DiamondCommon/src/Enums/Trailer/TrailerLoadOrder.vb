Imports System.Runtime.Serialization

Namespace Enums.Trailer
	<DataContract(Name:="TrailerLoadOrder"), Serializable()>
	Public Enum TrailerLoadOrder As Integer
		<EnumMember(Value:="0")>
		TrailerLink = 0 'Includes all static details
		<EnumMember(Value:="1")>
		Trailer = 1 ' Includes all of the VehicleTrailer information
		''' <summary>
		''' MaxNum equals the count of stages above it, so an array sized by it fits only indices 0
		''' and 1.
		''' </summary>
		<EnumMember(Value:="2")>
		MaxNum = 2 'Added here to avoid out of bounds
	End Enum

	<DataContract(Name:="TrailerStaticLoadOrder"), Serializable()>
	Public Enum TrailerStaticLoadOrder As Integer
		<EnumMember(Value:="0")>
		PDetailTables = 0 'DO NOT CHANGE--THIS WILL BREAK LOADING MAY_2022
	End Enum
End Namespace
