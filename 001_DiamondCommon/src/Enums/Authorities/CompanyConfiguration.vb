' Holds the company configuration actions that can be granted, as string constants holding the
' exact text to match. Each value is the constant name split into words except PayPlans.
Namespace Enums.Authorities
    Public NotInheritable Class CompanyConfiguration
        Public Const BankAccountSetup As String = "Bank Account Setup"
        Public Const CompanySetup As String = "Company Setup"
        Public Const EditModelISO As String = "Edit Model ISO"
        Public Const HolidaySetup As String = "Holiday Setup"
        Public Const ModelISOSetup As String = "Model ISO Setup"
        Public Const NotesTypeSetup As String = "Notes Type Setup"
        ''' <summary>
        ''' The value is "PayPlans" with no space, while PayPlanRenewalGroups below uses "Pay Plan",
        ''' so the two do not share a common prefix.
        ''' </summary>
        Public Const PayPlans As String = "PayPlans"
        Public Const ReinsuranceSetup As String = "Reinsurance Setup"
        Public Const SchedulerSetup As String = "Scheduler Setup"
        Public Const SecurityGroupSetup As String = "Security Group Setup"
        Public Const SuspenseAccountSetup As String = "Suspense Account Setup"
        Public Const UserSecurityQuestions As String = "User Security Questions"
        Public Const PayPlanRenewalGroups As String = "Pay Plan Renewal Groups"
        Public Const FraudPreventionConfigurationManagement As String = "Fraud Prevention Configuration Management"

    End Class
End Namespace
