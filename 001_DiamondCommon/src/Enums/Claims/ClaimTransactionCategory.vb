' Sorts claim transactions into reserve, payment, anticipated-recovery and recovery kinds for
' loss, expense, salvage, subrogation, other and ALAE money. No member is 0, so the type's default
' value has no name.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimTransactionCategory")> _
	Public Enum ClaimTransactionCategory
		''' <summary>
		''' Members come in pairs: each odd value is a reserve or anticipated amount, and the next
		''' even value is its paid or recovered side. For example, ExpenseReserve 3 pairs with
		''' ExpensePayment 4.
		''' </summary>
		<EnumMember(Value:="1")>
		LossReserve = 1
		<EnumMember(Value:="2")>
		LossPayment = 2
		<EnumMember(Value:="3")>
		ExpenseReserve = 3
		<EnumMember(Value:="4")>
		ExpensePayment = 4
		<EnumMember(Value:="5")>
		AnticipatedExpenseRecovery = 5
		<EnumMember(Value:="6")>
		ExpenseRecovery = 6
		<EnumMember(Value:="7")>
		AnticipatedSalvage = 7
		<EnumMember(Value:="8")>
		SalvageRecovery = 8
		<EnumMember(Value:="9")>
		AnticipatedSubro = 9
		<EnumMember(Value:="10")>
		SubrogationRecovery = 10
		<EnumMember(Value:="11")>
		AnticipatedOtherRecovery = 11
		<EnumMember(Value:="12")>
		OtherRecovery = 12
		<EnumMember(Value:="13")>
		ALAEReserve = 13
		<EnumMember(Value:="14")>
		ALAEPayment = 14
	End Enum
End Namespace
