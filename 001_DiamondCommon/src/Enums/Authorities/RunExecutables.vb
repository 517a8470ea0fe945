' Holds the names of the programs that can be run as string constants. Most values are short forms
' unlike the identifiers, and they mix "Ui" and "UI", so match by exact value.
Namespace Enums.Authorities
    Public NotInheritable Class RunExecutables
        Public Const Diamond As String = "Diamond"
        Public Const DiamondAdministration As String = "DiamUiAdmin"
        Public Const DiamondUIClaimTest As String = "DiamUiClmTest"
        Public Const AgencyAdministration As String = "DiamUIAgencyAdmin"
        Public Const SupportTool As String = "Support Tool"

    End Class
End Namespace
