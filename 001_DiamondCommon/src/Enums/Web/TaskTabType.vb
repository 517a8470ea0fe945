' Identifies the kind of task tab, from a default tab through application, policy and claim
' screens to search, dashboard and administration views. No member gives an explicit number, so
' each takes its position. Default is 0 and every next member is one higher, which keeps each
' EnumMember string equal to its numeric value.
Namespace Enums.Web
    Public Enum TaskTabType
        ''' <summary>
        ''' Default is bracketed because it is a Visual Basic keyword; as the first member with no
        ''' initializer it takes the value 0.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="0")> [Default]
        <Runtime.Serialization.EnumMember(Value:="1")> Application
        <Runtime.Serialization.EnumMember(Value:="2")> Policy
        <Runtime.Serialization.EnumMember(Value:="3")> Claim
        <Runtime.Serialization.EnumMember(Value:="4")> OpenTasksList
        <Runtime.Serialization.EnumMember(Value:="5")> NewClaim
        <Runtime.Serialization.EnumMember(Value:="6")> NewLossNotice
        <Runtime.Serialization.EnumMember(Value:="7")> QuickClaimLookup
        <Runtime.Serialization.EnumMember(Value:="8")> ClaimsInquiry
        <Runtime.Serialization.EnumMember(Value:="9")> PendingClaims
        <Runtime.Serialization.EnumMember(Value:="10")> PolicyTransaction
        <Runtime.Serialization.EnumMember(Value:="11")> Report
        <Runtime.Serialization.EnumMember(Value:="12")> ClaimSummary
        <Runtime.Serialization.EnumMember(Value:="13")> ClientSubmission
        <Runtime.Serialization.EnumMember(Value:="14")> ClientInformation
        <Runtime.Serialization.EnumMember(Value:="15")> ChangeTermDate
        <Runtime.Serialization.EnumMember(Value:="16")> MovePolicy
        <Runtime.Serialization.EnumMember(Value:="17")> Confirmation
        <Runtime.Serialization.EnumMember(Value:="18")> Bind
        <Runtime.Serialization.EnumMember(Value:="19")> Deny
        <Runtime.Serialization.EnumMember(Value:="20")> ClaimsTasksList
        <Runtime.Serialization.EnumMember(Value:="21")> ClientSearch
        <Runtime.Serialization.EnumMember(Value:="22")> Dashboard
        <Runtime.Serialization.EnumMember(Value:="23")> PolicySearch
        <Runtime.Serialization.EnumMember(Value:="24")> PrintHistory
        <Runtime.Serialization.EnumMember(Value:="25")> SalesCenterControl
        <Runtime.Serialization.EnumMember(Value:="26")> Administration
        <Runtime.Serialization.EnumMember(Value:="27")> AdvancedLookup
        ''' <summary>
        ''' Last member, at 28 by position, matching its "28" string; inserting a member anywhere
        ''' above it would shift its number away from that string.
        ''' </summary>
        <Runtime.Serialization.EnumMember(Value:="28")> ClaimSearch
    End Enum
End Namespace
