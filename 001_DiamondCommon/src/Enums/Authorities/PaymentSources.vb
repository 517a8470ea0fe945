Namespace Enums.Authorities
    ''' <summary>
    ''' Represents a list of constants for authorities relating to Payment Sources
    ''' </summary>
    Public NotInheritable Class PaymentSources
        Public Const CreditCard As String = "Credit Card"
        ''' <summary>
        ''' The value is the bare abbreviation, not spelled out, and must match stored grants
        ''' exactly.
        ''' </summary>
        Public Const EFT As String = "EFT"
        Public Const Checks As String = "Checks"
        Public Const RetailLockbox As String = "Retail Lockbox"
        Public Const Recurring As String = "Recurring"
        Public Const Other As String = "Other"
    End Class
End Namespace
