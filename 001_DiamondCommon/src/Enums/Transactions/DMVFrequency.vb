' Gives how often a transaction is sent to the DMV, from None (0) up to Quarterly (4), written as
' the number's text.
Imports System.Runtime.Serialization


Namespace Enums.Transactions
	<DataContract(Name:="DMVFrequency"), Serializable()>
	Public Enum DMVFrequency As Integer
		<EnumMember(Value:="0")>
		None = 0
		<EnumMember(Value:="1")>
		Daily = 1
		<EnumMember(Value:="2")>
		Weekly = 2
		<EnumMember(Value:="3")>
		Monthly = 3
		<EnumMember(Value:="4")>
		Quarterly = 4
		'Nothing > 4
	End Enum
End Namespace
