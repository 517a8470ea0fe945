' Rule override authority names as string constants: five numbered levels each for billing, claim
' and policy, plus one for viewing exceptions.
Namespace Enums.Authorities
    Public NotInheritable Class RuleOverride
        ''' <summary>
        ''' Within each area the level names differ only in their final digit, 1 to 5, so a wrong
        ''' digit selects a different level.
        ''' </summary>
        Public Const BillingLevel1 As String = "Billing Level 1"
        Public Const BillingLevel2 As String = "Billing Level 2"
        Public Const BillingLevel3 As String = "Billing Level 3"
        Public Const BillingLevel4 As String = "Billing Level 4"
        Public Const BillingLevel5 As String = "Billing Level 5"
        Public Const ClaimLevel1 As String = "Claim Level 1"
        Public Const ClaimLevel2 As String = "Claim Level 2"
        Public Const ClaimLevel3 As String = "Claim Level 3"
        Public Const ClaimLevel4 As String = "Claim Level 4"
        Public Const ClaimLevel5 As String = "Claim Level 5"
        Public Const PolicyLevel1 As String = "Policy Level 1"
        Public Const PolicyLevel2 As String = "Policy Level 2"
        Public Const PolicyLevel3 As String = "Policy Level 3"
        Public Const PolicyLevel4 As String = "Policy Level 4"
        Public Const PolicyLevel5 As String = "Policy Level 5"
        Public Const ViewExceptions As String = "View Exceptions"
    End Class
End Namespace
