' Holds the yearly end-of-period process identifiers as upper-case GUID strings. Cancellations has
' the same value as Monthly.Cancellations, while Claims differs from Monthly.Claims.
Namespace Enums.EndOfPeriod.ProcessIdentifiers
    Public NotInheritable Class Yearly
        Public Const Claims As String = "64409767-7BB9-47F9-9FC9-3B0F20F5C440"
        Public Const ResetYearlyPremiumTotals As String = "320C4600-947A-4900-BECF-17F7A6CE9F60"
        Public Const Cancellations As String = "339A92BC-54BC-478C-8CF8-7614B33E0672"
        Public Const YearlyExposure As String = "4C6729EF-AB14-4A1B-B075-75D885E280CF"

    End Class
End Namespace
