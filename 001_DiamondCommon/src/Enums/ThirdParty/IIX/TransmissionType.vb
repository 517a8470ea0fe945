' Gives a transmission mode with only Interactive 1; NotAssigned 0 is the value an unset field
' holds.
Imports System.ComponentModel

Namespace Enums.ThirdParty.IIX
	<Serializable, System.Runtime.Serialization.DataContract(Name:="TransmissionType")>
	Public Enum TransmissionType
		<System.Runtime.Serialization.EnumMember(Value:="0"), System.ComponentModel.Browsable(False)> NotAssigned
		<System.Runtime.Serialization.EnumMember(Value:="1")> Interactive
	End Enum
End Namespace
