' Numbers the tabs of the claimant screen, with NA at 0. The values match ClaimantWebTab from 0
' through 9 and differ after that.
Imports System.Runtime.Serialization

Namespace Enums.Claims
	<Serializable(), DataContract(Name:="ClaimantTab")> _
	Public Enum ClaimantTab
		<EnumMember(Value:="0")>
		NA = 0
		<EnumMember(Value:="1")>
		Main = 1
		<EnumMember(Value:="2")>
		WorkComp = 2
		<EnumMember(Value:="3")>
		ScheduledPay = 3
		<EnumMember(Value:="4")>
		Litigation = 4
		<EnumMember(Value:="5")>
		Activity = 5
        <EnumMember(Value:="6")>
        Forms = 6
        <EnumMember(Value:="7")>
        NotifyUw = 7
        <EnumMember(Value:="8")>
        Attachments = 8
        <EnumMember(Value:="9")>
        Carrier = 9
        ''' <summary>
        ''' At 10 the two tab enums split: here 10 is Injury and 11 is Medicare, while in
        ''' ClaimantWebTab 10 is Medicare. Converting between them by number therefore maps to the
        ''' wrong tab.
        ''' </summary>
        <EnumMember(Value:="10")>
        Injury = 10
        <EnumMember(Value:="11")>
        Medicare = 11
    End Enum
End Namespace
