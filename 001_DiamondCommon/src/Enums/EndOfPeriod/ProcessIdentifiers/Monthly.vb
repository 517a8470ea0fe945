' Holds the monthly end-of-period process identifiers as string constants, each in upper-case
' hyphenated GUID form. Guid.ToString() produces lower-case hex. A case-sensitive string
' comparison between such output and these constants therefore fails, so compare
' case-insensitively or parse both sides with Guid.Parse. Every value here is distinct within the
' class, but Cancellations also appears in Yearly. Being Consts, the values are copied into the
' assemblies that use them.
Namespace Enums.EndOfPeriod.ProcessIdentifiers
    Public NotInheritable Class Monthly
        ''' <summary>
        ''' Monthly.Claims and Yearly.Claims hold different identifiers, though the constants have
        ''' the same name.
        ''' </summary>
        Public Const Claims As String = "1021C3A8-A9B3-4CDB-A813-D6BCCBDCD070"
        Public Const CreateAgencyBillStatements As String = "122EB40F-964B-4AC4-81F7-B36B006A6AD6"
        Public Const CreateDirectBillStatements As String = "7231401D-83FB-4FF4-B1F8-FD7EB0D3D5E4"
        Public Const CreateEARSExportFile As String = "A94B0363-0CD8-427A-A9D0-A01E4E94A19D"
        Public Const DeletePendingClaimPayees As String = "2A37E417-ED65-4DDB-A068-22E0F0FCD203"
        Public Const DeletePendingClaims As String = "C3EB51AC-A45D-446E-A098-5024FE70D096"
        Public Const PopulateDataWarehouseEOM As String = "D88EE236-9809-41E6-A47E-F95FB3D78ACD"
        Public Const WriteMonthlyClaimsTotals As String = "B43C1C85-82C0-45EF-9D41-87B0D0BA9036"
        Public Const WriteMonthlyKYTaxTotals As String = "F5169CB6-B234-4EF9-8DDB-9F02D3C20E43"
        Public Const WriteMonthlyPolicyData As String = "F85D3E5F-D6DA-4129-9531-E63D4B38F875"
        Public Const WriteMonthlyPremiumTotals As String = "9FA71302-FCDB-48C9-9F75-AC191E72796F"
        Public Const WriteMonthlyReceivableTotals As String = "1C52A376-45BF-4B98-81EE-5243C8FD8772"
        Public Const WriteMonthlyBillingInstallments As String = "B3577D69-DF63-42BA-8361-B3B5ECE391EF"
        Public Const ProcessMonthlyGLFile As String = "63DDFB6B-4358-41B6-890F-560DCF58E695"
        Public Const GenerateHSBFile As String = "BE8F860B-3D88-4ECE-A088-5837DA742682"

        ''' <summary>
        ''' The same string is the value of Yearly.Cancellations, so this identifier alone does not
        ''' say whether the monthly or yearly class supplied it.
        ''' </summary>
        Public Const Cancellations As String = "339A92BC-54BC-478C-8CF8-7614B33E0672"
        Public Const CommissionDownload As String = "033E0A69-65B0-48D3-99A9-2F0A89DA6556"

        Public Const CreateMonthlyCLUEFiles As String = "8D753F97-577D-4969-BF03-D81BEFA9EB78"
        Public Const CreateMonthlyAPLUSFiles As String = "F4B1D32A-5546-4BCC-A064-FA33F828C887"

        Public Const MonthlyExposure As String = "91BC2F33-F8EA-412B-B2E0-18E17102D4E9"
        Public Const CreateHLDILossDataFile As String = "8BDDEF65-6BCD-4B3A-9BE9-61CCA67824F7"

        ''' <summary>
        ''' Each new entry needs a value that appears nowhere else in this class. The Cancellations
        ''' entry shows that the Yearly class does not enforce that.
        ''' </summary>
        Public Const EZBuyPasswordUpdate As String = "7C10E890-41BB-47AA-AB32-A8B9876D055B"
        Public Const CreateNCCIMonthTransactionalFile As String = "83BD14B0-C00D-4548-AAA9-619856200E87"
        Public Const CreateNCCIQuarterTransactionalFile As String = "F8234EBA-7B1B-4A7C-95BE-4BE82455DC3E"
        Public Const CreateNCCIQuarterlyFile As String = "EF3BBC9E-6BB4-4B17-9C9E-20990B6615BC"

    End Class
End Namespace
