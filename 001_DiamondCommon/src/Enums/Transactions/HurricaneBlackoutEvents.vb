' Names the transaction steps used in hurricane blackout handling: rate, promote, issue and
' submit. The enum is backed by Byte, so every value must fit in 0 to 255.
Imports System.Runtime.Serialization


Namespace Enums.Transactions
	<DataContract(Name:="HurricaneBlackoutEvents"), Serializable()>
	Public Enum HurricaneBlackoutEvents As Byte
		<EnumMember(Value:="0")>
		Rate = 0
		<EnumMember(Value:="1")>
		Promote = 1
		<EnumMember(Value:="2")>
		Issue = 2
		<EnumMember(Value:="3")>
		Submit = 3

		'Nothing => 4
	End Enum
End Namespace
