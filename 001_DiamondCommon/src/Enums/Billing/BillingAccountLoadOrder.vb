' Names billing account sections numbered 0 through 10 purely by declaration position, since no
' member sets a value.
Imports System.Runtime.Serialization

Namespace Enums.Billing

    <Serializable()> _
    <DataContract(Name:="BillingAccountLoadOrder")> _
    Public Enum BillingAccountLoadOrder

        ''' <summary>
        ''' Inserting a member above another shifts the integers after it while their EnumMember
        ''' text stays the same, so the two would disagree.
        ''' </summary>
        <EnumMember(Value:="0")>
        Statement

        <EnumMember(Value:="1")>
        Future

        <EnumMember(Value:="2")>
        History

        <EnumMember(Value:="3")>
        AR

        <EnumMember(Value:="4")>
        StatementDetail

        <EnumMember(Value:="5")>
        CashDetail

        <EnumMember(Value:="6")>
        Invoice

        <EnumMember(Value:="7")>
        CarryDate

        <EnumMember(Value:="8")>
        Version

        <EnumMember(Value:="9")>
        Account

        <EnumMember(Value:="10")>
        AccountHistory

    End Enum

End Namespace
