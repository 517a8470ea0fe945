' Tells whether a desk adjuster is on the carrier side or the sender side, written as the number's
' text.
Imports System.Runtime.Serialization


Namespace Enums.ThirdParty.Xactware
	<DataContract(Name:="XactwareDeskAdjusterType"), Serializable()>
	Public Enum XactwareDeskAdjusterType As Integer
		<EnumMember(Value:="0")>
		CarrierDeskAdjuster = 0
		<EnumMember(Value:="1")>
		SenderDeskAdjuster = 1
	End Enum
End Namespace
