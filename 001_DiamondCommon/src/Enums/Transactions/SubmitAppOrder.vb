Imports System.Runtime.Serialization

Namespace Enums.Transactions
	''' <summary>
	''' This is the method in which transaction data is pulled/shown on the submitapplications
	''' This also takes in account of each type of sorting that can happen
	''' </summary>
	<DataContract(Name:="SubmitAppOrder"), Serializable()>
	Public Enum SubmitAppOrder As Integer
		''' <summary>
		''' MinOrder is an alias of Company, the lowest value, and has no EnumMember of its own. It
		''' must point at whichever member is lowest.
		''' </summary>
		MinOrder = Company
		<EnumMember(Value:="0")>
		Company = 0
		<EnumMember(Value:="1")>
		State = 1
		<EnumMember(Value:="2")>
		LOB = 2
		<EnumMember(Value:="3")>
		Term = 3
		<EnumMember(Value:="4")>
		QuoteSource = 4
		<EnumMember(Value:="5")>
		DataFillSubmit = 5
	End Enum
End Namespace
