' Lists the authority group names as string constants, and several sibling classes in this
' namespace share a constant's name here. Those are Attachments, Billing, CompanyConfiguration,
' EndOfPeriod, Notes, PolicyProcessing, RenewalProcessing, RunExecutables, Security, System and
' Workflow. Each value is a Const, so the compiler copies its text into every assembly that uses
' it. A changed value only reaches another assembly after that assembly is rebuilt. Values are
' human-readable phrases, mostly the constant name split into words, but several differ from the
' name. Code that matches them must use the value, not a spelling derived from the identifier.
Namespace Enums.Authorities
    ''' <summary>
    ''' NotInheritable and holding only constants, the class is used through its type name, as in
    ''' AuthorityGroup.Billing; nothing needs an instance.
    ''' </summary>
    Public NotInheritable Class AuthorityGroup
        Public Const Billing As String = "Billing"
        Public Const CheckProcessing As String = "Check Processing"
        Public Const CompanyConfiguration As String = "Company Configuration"
        Public Const DiamondAdministration As String = "Diamond Administration"
        Public Const EndOfPeriod As String = "End Of Period"
        Public Const PolicyProcessing As String = "Policy Processing"
        Public Const RenewalProcessing As String = "Renewal Processing"
        ''' <summary>
        ''' The constant is named System and sits beside a class named System in this namespace.
        ''' Inside Enums.Authorities, a bare System refers to that class, so framework types there
        ''' must be written as Global.System.
        ''' </summary>
        Public Const System As String = "System"
        Public Const Attachments As String = "Attachments"
        Public Const RunExecutables As String = "Run Executables"
        Public Const Workflow As String = "Workflow"
        Public Const Security As String = "Security"
        Public Const Notes As String = "Notes"
        ''' <summary>
        ''' The value is "3rdParty", with a leading digit and no space, unlike the spaced phrases
        ''' around it. Any code that builds a group name from the identifier ThirdParty will not
        ''' produce it.
        ''' </summary>
        Public Const ThirdParty As String = "3rdParty"
        Public Const AdvancedLookup As String = "Advanced Lookup"
        Public Const FutureEvents As String = "Future Events"
        Public Const Accounting As String = "Accounting"
        Public Const ClientScreen As String = "Client Screen"
        Public Const ConfigurableComponents As String = "Configurable Components"
        Public Const OnlineReports As String = "Online Reports"
        Public Const ConfigurableReports As String = "Configurable Reports"
        Public Const ConfigurableAuthority As String = "Configurable Authority"
        Public Const ClaimDetail As String = "Claim Detail"
        Public Const ClaimAppraisal As String = "Claim Appraisal"
        Public Const ClaimPayee As String = "Claim Payee"
        Public Const ClaimCatastrophe As String = "Claim Catastrophe"
        Public Const ClaimTransaction As String = "Claim Transaction"
        Public Const ClaimCoverage As String = "Claim Coverage"
        Public Const ClaimSubmission As String = "Claim Submission"
        Public Const ClaimWitness As String = "Claim Witness"
        Public Const ClaimFinancials As String = "Claim Financials"
        Public Const AgencyAdministration As String = "Agency Administration"
        Public Const MobileHomePark As String = "Mobile Home Park"
        Public Const ClaimForms As String = "Claim Forms"
        Public Const PolicyModification As String = "Policy Modification"
        Public Const DepositPremiumFactor As String = "Deposit Premium Factor"
        Public Const SalesCenter As String = "Sales Center"
        Public Const IncreasedLimit As String = "Increased Limit"
        Public Const Inspection As String = "Inspection"
        Public Const Integration As String = "Integration"
        Public Const StaticDataManager As String = "Static Data Manager"
        ''' <summary>
        ''' The value repeats the phrase "Configurable Authority" from ConfigurableAuthority and
        ''' adds words, so a prefix or contains match on "Configurable Authority" would hit both
        ''' groups.
        ''' </summary>
        Public Const CompanyConfigurableAuthorityGroup As String = "Company Configurable Authority Group"
        Public Const RulesEngine As String = "Rules Engine"
        Public Const AgencyPortalConfigurableAuthorities As String = "Agency Portal Configurable Authorities"
        Public Const RuleOverride As String = "Rule Override"
        Public Const FileManager As String = "File Manager"
        Public Const ComparativeRater As String = "Comparative Rater"
        ''' <summary>
        ''' Each Claim Transaction pair from here on has a plain form and a "Feature ... Aggregate"
        ''' form. The two texts differ in the middle and the end, so each must be matched by its
        ''' full value.
        ''' </summary>
        Public Const ClaimTransactionLossPayment As String = "Claim Transaction Loss Payment"
        Public Const ClaimTransactionFeatureLossPaymentAggregate As String = "Claim Transaction Feature Loss Payment Aggregate"
        Public Const ClaimTransactionLossReserve As String = "Claim Transaction Loss Reserve"
        Public Const ClaimTransactionFeatureLossReservePaymentAggregate As String = "Claim Transaction Feature Loss Reserve Payment Aggregate"
        ''' <summary>
        ''' Values in this block contain a slash ("ALAE/DCC", "ULAE/AO"), though the identifiers
        ''' leave it out. Anything that splits or escapes on "/" must keep the whole value together.
        ''' </summary>
        Public Const ClaimTransactionALAEDCCPayment As String = "Claim Transaction ALAE/DCC Payment"
        Public Const ClaimTransactionFeatureALAEDCCPaymentAggregate As String = "Claim Transaction Feature ALAE/DCC Payment Aggregate"
        Public Const ClaimTransactionALAEDCCReserve As String = "Claim Transaction ALAE/DCC Reserve"
        Public Const ClaimTransactionFeatureALAEDCCReservePaymentAggregate As String = "Claim Transaction Feature ALAE/DCC Reserve Payment Aggregate"
        Public Const ClaimTransactionULAEAOPayment As String = "Claim Transaction ULAE/AO Payment"
        Public Const ClaimTransactionFeatureULAEAOPaymentAggregate As String = "Claim Transaction Feature ULAE/AO Payment Aggregate"
        Public Const ClaimTransactionULAEAOReserve As String = "Claim Transaction ULAE/AO Reserve"
        Public Const ClaimTransactionFeatureULAEAOReservePaymentAggregate As String = "Claim Transaction Feature ULAE/AO Reserve Payment Aggregate"
        Public Const Statistics As String = "Statistics"
        ''' <summary>
        ''' The name is Payments but the value is "Payment Sources", so the stored group text cannot
        ''' be recovered from the identifier.
        ''' </summary>
        Public Const Payments As String = "Payment Sources"
        Public Const AgencySetup As String = "Agency Setup"
    End Class
End Namespace
