Namespace Enums.Authorities
    ''' <summary>
    ''' Permission names under the Check Processing group. Clear and Unclear are separate names for
    ''' each check type: claim, return premium, agency commission and suspense account.
    ''' </summary>
    Public NotInheritable Class CheckProcessing
        ''' <summary>
        ''' Each value is the exact permission text. A Const is copied into every caller when it is
        ''' compiled, so renaming a member only changes source code, while editing a value changes
        ''' the text that callers hold once they are rebuilt.
        ''' </summary>
        Public Const ReturnPremiumCheckProcess As String = "Return Premium Check Process"
        Public Const AgencyCommissionCheckProcess As String = "Agency Commission Check Process"
        ''' <summary>
        ''' Municipal checks have a process name and a generate name but no Clear or Unclear names,
        ''' unlike the four types listed in the summary.
        ''' </summary>
        Public Const MunicipalCheckProcess As String = "Municipal Check Process"
        Public Const VoidChecks As String = "Void Checks"
        Public Const ClaimCheckProcess As String = "Claim Check Process"
        ''' <summary>
        ''' Process Checks is a separate name of its own, not a combination of the per-type Check
        ''' Process names.
        ''' </summary>
        Public Const ProcessChecks As String = "Process Checks"
        Public Const GenerateAutomaticRefundChecks As String = "Generate Automatic Refund Checks"
        Public Const GenerateCommissionChecks As String = "Generate Commission Checks"
        Public Const GenerateMunicipalChecks As String = "Generate Municipal Checks"
        ''' <summary>
        ''' The Unclear names run claim, agency commission, return premium, while the Clear names
        ''' below run claim, return premium, agency commission. The order has no effect because each
        ''' constant stands alone.
        ''' </summary>
        Public Const UnclearClaimChecks As String = "Unclear Claim Checks"
        Public Const UnclearAgencyCommissionChecks As String = "Unclear Agency Commission Checks"
        Public Const UnclearReturnPremiumChecks As String = "Unclear Return Premium Checks"
        Public Const ClearClaimChecks As String = "Clear Claim Checks"
        Public Const ClearReturnPremiumChecks As String = "Clear Return Premium Checks"
        Public Const ClearAgencyCommissionChecks As String = "Clear Agency Commission Checks"
        ''' <summary>
        ''' The suspense account names sit together as process, clear and unclear, following the
        ''' same per-type pattern as the other check types.
        ''' </summary>
        Public Const SuspenseAccountCheckProcess As String = "Suspense Account Check Process"
        Public Const ClearSuspenseAccountChecks As String = "Clear Suspense Account Checks"
        Public Const UnclearSuspenseAccountChecks As String = "Unclear Suspense Account Checks"
        ''' <summary>
        ''' The slashes are part of the stored text. This is one name, not three.
        ''' </summary>
        Public Const AddEditDeleteJobs As String = "Add/Edit/Delete Jobs"
        Public Const EditChecks As String = "Edit Checks"
        Public Const EditMunicipalActivityStatement As String = "Edit Municipal Activity Statement"
        ''' <summary>
        ''' Clear Checks Process and Cleared Checks Import Process differ in the word form and in
        ''' the extra word Import. They are two distinct names and must not be swapped.
        ''' </summary>
        Public Const ClearChecksProcess As String = "Clear Checks Process"
        Public Const ClearedChecksImportProcess As String = "Cleared Checks Import Process"
        Public Const PositivePayExceptionProcess As String = "Positive Pay Exception Process"
        Public Const UnclaimedChecksProcess As String = "Unclaimed Checks Process"
        Public Const GenerateUnclaimedPropertyFile As String = "Generate Unclaimed Property File"

    End Class
End Namespace
