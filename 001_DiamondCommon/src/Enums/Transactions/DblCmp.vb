' Holds a three-way comparison result: LessThan is 0, EqualTo is 1 and GreaterThan is 2, each
' written as its number's text.
Imports System.Runtime.Serialization


Namespace Enums.Transactions
	<DataContract(Name:="DblCmp"), Serializable()>
	Public Enum DblCmp As Integer
		<EnumMember(Value:="0")>
		LessThan = 0
		<EnumMember(Value:="1")>
		EqualTo = 1
		<EnumMember(Value:="2")>
		GreaterThan = 2
		'Nothing > 2
	End Enum
End Namespace
