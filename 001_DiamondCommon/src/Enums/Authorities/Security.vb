' Holds the data-viewing actions that can be granted, as string constants whose text is the
' constant name split into words. Every value except the first starts with "Can View".
Namespace Enums.Authorities
    Public NotInheritable Class Security
        Public Const ViewAgencyGroup As String = "View Agency Group"
        Public Const CanViewCreditCard As String = "Can View Credit Card"
        Public Const CanViewBankAccount As String = "Can View Bank Account"
        Public Const CanViewSSN As String = "Can View SSN"
        Public Const CanViewDLN As String = "Can View DLN"
        Public Const CanViewCreditScore As String = "Can View Credit Score"
        Public Const CanViewDOB As String = "Can View DOB"
        Public Const CanViewLossHistoryClaimNumber As String = "Can View Loss History Claim Number"

    End Class
End Namespace
