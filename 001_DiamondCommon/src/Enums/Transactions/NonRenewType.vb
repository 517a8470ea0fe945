' Holds a renewal decision: renew, non-renew, or non-renew during a blackout. The enum is backed
' by Byte, with values 0 to 2.
Imports System.Runtime.Serialization


Namespace Enums.Transactions
	<DataContract(Name:="NonRenewType"), Serializable()>
	Public Enum NonRenewType As Byte
		<EnumMember(Value:="0")>
		Renew = 0
		<EnumMember(Value:="1")>
		NonRenew = 1
		<EnumMember(Value:="2")>
		NonRenewBlackout = 2

		'Nothing => 3
	End Enum
End Namespace
