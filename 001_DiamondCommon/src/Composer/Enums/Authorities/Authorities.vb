' Defines text constants for an authority scheme. AuthorityGroup holds one constant per group.
' Each later class holds the individual authorities of the group whose constant has the same name,
' such as System, PolicyRules or Rating. The values are plain display strings, not numeric codes,
' so a group or an authority is referenced by its exact text, including spaces and casing. Several
' classes reuse the same authority text, so an authority is identified by its group and its string
' together, not by the string alone.
Namespace Composer.Enums.Authorities
    ''' <summary>
    ''' Only Const members appear here. Code that uses them embeds the text when it is built, so a
    ''' changed value reaches another assembly only after that assembly is rebuilt.
    ''' </summary>
    Public NotInheritable Class AuthorityGroup
#Region "System Security"
        Public Const System As String = "System"
#End Region

#Region "Product Processing"
        Public Const ProductProcessing As String = "Product Processing"
#End Region

#Region "Product Version Processing"
        Public Const ProductVersionProcessing As String = "Product Version Processing"
#End Region

#Region "Policy Rules"
        Public Const PolicyRules As String = "Policy Rules"
#End Region

#Region "Billing Rules"
        Public Const BillingRules As String = "Billing Rules"
#End Region

#Region "Claims Rules"
        Public Const ClaimsRules As String = "Claims Rules"
#End Region

#Region "Rating"
        Public Const Rating As String = "Rating"
#End Region

#Region "Deployment"
        Public Const Deployment As String = "Deployment"
#End Region

#Region "Administration"
        Public Const Administration As String = "Administration"
#End Region

#Region "Form Versions"
        Public Const FormVersions As String = "Form Versions"
#End Region

#Region "Customer Versions"
        Public Const CustomerVersions As String = "Customer Versions"
#End Region

#Region "Rules"
        Public Const Rules As String = "Rules"
#End Region

#Region "Screen and Workflows"
        Public Const ScreensAndWorkflows As String = "Screens and Workflows"
#End Region

#Region "Forms"
        Public Const Forms As String = "Forms"
#End Region

#Region "Advanced System Management"
        ''' <summary>
        ''' The display text carries a suffix that the constant name lacks, so text built from the
        ''' constant name will not match this value.
        ''' </summary>
        Public Const AdvancedSystemManagement As String = "Advanced System Management - Ralrolor Only"
#End Region

#Region "ClaimFormVersions"
        Public Const ClaimFormVersions As String = "Claim Form Versions"
#End Region

#Region "CFBillingFormVersions"
        Public Const BillingFormVersions As String = "Billing Form Versions"
#End Region

#Region "Publisher"
        Public Const Publisher As String = "Publisher"
#End Region

#Region "Database"
        Public Const Database As String = "Database"
#End Region

    End Class

    ''' <summary>
    ''' Inside this namespace the unqualified name System binds to this class instead of the
    ''' framework namespace, so code here must write Global.System to reach the framework.
    ''' </summary>
    Public NotInheritable Class System
        Public Const ModifyMenuConfigurations As String = "Modify Menu Configurations"
        Public Const ModifyWorkflowConfigurations As String = "Modify Workflow Configurations"
        Public Const ModifySystemVersion As String = "Modify System Version"
        Public Const ModifySite As String = "Modify Site"
        Public Const ModifySystemData As String = "Modify System Static Data"
        Public Const CanDeleteSystemVersion As String = "Can Delete System Version"
        Public Const CanDeleteSite As String = "Can Delete Site"
        Public Const CanAddSite As String = "Can Add Site"
        Public Const CanGoLive As String = "Can Go Live"
        Public Const ModifySystemRules As String = "Modify System Rules"
        Public Const CanAddSystemVersion As String = "Can Add System Version"
    End Class

    Public NotInheritable Class ProductProcessing
        Public Const CanDeleteProduct As String = "Can Delete Product"
        Public Const CanAddProduct As String = "Can Add Product"
    End Class

    Public NotInheritable Class ProductVersionProcessing
        Public Const CanMakeProductVersionsLive As String = "Can Make Product Versions Live"
        Public Const CanTransfer As String = "Can Transfer"
        Public Const CanAcquire As String = "Can Acquire"
    End Class

    ''' <summary>
    ''' PolicyRules, ClaimsRules and Rating all use the text "Can Edit", and the first two share all
    ''' three strings. A check on "Can Edit" alone cannot tell the groups apart, so the group
    ''' constant must go with it.
    ''' </summary>
    Public NotInheritable Class PolicyRules
        Public Const CanCreateOrCopy As String = "Can Create Or Copy"
        Public Const CanEdit As String = "Can Edit"
        Public Const CanDelete As String = "Can Delete"
    End Class

    Public NotInheritable Class ClaimsRules
        Public Const CanCreateOrCopy As String = "Can Create Or Copy"
        Public Const CanEdit As String = "Can Edit"
        Public Const CanDelete As String = "Can Delete"
    End Class

    Public NotInheritable Class Rules
        Public Const CanImport As String = "Can Import"
        Public Const CanConfigureEditDataFields As String = "Can Configure Edit Data Fields"
        Public Const CanPerformMultiCheckIn As String = "Can Perform Multi-CheckIn"
        Public Const CanEditRuleSpecs As String = "Can Edit Rule Specs"
        Public Const CanGenerateRuleSpecs As String = "Can Generate Rule Specs"
        Public Const ReadOnlyAccessToRuleSpecs As String = "Read Only Access to Rule Specs"
    End Class

    Public NotInheritable Class Rating
        Public Const CanEdit As String = "Can Edit"
    End Class

End Namespace
