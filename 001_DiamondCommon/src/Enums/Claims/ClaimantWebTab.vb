' Numbers the tabs of the web claimant screen. It shares values 0 through 9 with ClaimantTab and
' has no Injury tab.
Imports System.Runtime.Serialization

Namespace Enums.Claims
    <Serializable(), DataContract(Name:="ClaimantWebTab")>
    Public Enum ClaimantWebTab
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
        ''' Medicare is 10 here but 11 in ClaimantTab, and Medical (11) and NotificationOptions (12)
        ''' have no counterpart there.
        ''' </summary>
        <EnumMember(Value:="10")>
        Medicare = 10
        <EnumMember(Value:="11")>
        Medical = 11
        <EnumMember(Value:="12")>
        NotificationOptions = 12
    End Enum
End Namespace
