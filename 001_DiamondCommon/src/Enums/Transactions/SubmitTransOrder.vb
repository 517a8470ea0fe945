Imports System.Runtime.Serialization

Namespace Enums.Transactions
	''' <summary>
	''' This is the method in which transaction data is pulled/shown on the tracktransactions
	''' This also takes in account of each type of sorting that can happen
	''' </summary>
	<DataContract(Name:="SubmitTransOrder"), Serializable()>
	Public Enum SubmitTransOrder As Integer
		''' <summary>
		''' MinOrder is an alias of PolicyImage (0), the lowest value, and carries no EnumMember. If
		''' a lower value is added, MinOrder no longer marks the start.
		''' </summary>
		MinOrder = PolicyImage
		<EnumMember(Value:="0")>
		PolicyImage = 0
		<EnumMember(Value:="1")>
		TEffTimePolicyImage = 1
		<EnumMember(Value:="2")>
		PolicyHolderDisplayName = 2
		<EnumMember(Value:="3")>
		AgencyDisplayName = 3
		<EnumMember(Value:="4")>
		TransReason = 4
		<EnumMember(Value:="5")>
		TransType = 5
		<EnumMember(Value:="6")>
		TransSource = 6
		<EnumMember(Value:="7")>
		CompanyDLL = 7
	End Enum
End Namespace
