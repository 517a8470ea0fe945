' Records how a feature was closed, with payment (1) or without payment (2), or 0 when no close
' action is assigned.
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums

Namespace Enums.Claims
	<DataContract(Name:="ClaimFeatureCloseAction")>
	<Serializable()>
	Public Enum ClaimFeatureCloseAction
		<EnumMember(Value:="0")> NotAssigned = 0
		<EnumMember(Value:="1")> ClosedWithPayment = 1
		<EnumMember(Value:="2")> ClosedWithoutPayment = 2
	End Enum
End Namespace
