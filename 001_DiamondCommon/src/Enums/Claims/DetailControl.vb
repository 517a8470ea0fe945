' Names which claim detail view is shown, from claim info to claimant, feature and transaction
' views.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="DetailControl")> _
	Public Enum DetailControl
		<EnumMember(Value:="0")>
		None = 0
		<EnumMember(Value:="1")>
		ClaimInfo = 1
		<EnumMember(Value:="2")>
		Claimant = 2
		''' <summary>
		''' Each list view is one above its single-item view: Claimant 2 and ClaimantList 3, Feature
		''' 4 and 5, Transaction 6 and 7.
		''' </summary>
		<EnumMember(Value:="3")>
		ClaimantList = 3
		<EnumMember(Value:="4")>
		Feature = 4
		<EnumMember(Value:="5")>
		FeatureList = 5
		<EnumMember(Value:="6")>
		Transaction = 6
        <EnumMember(Value:="7")>
        TransactionList = 7
    End Enum
End Namespace
