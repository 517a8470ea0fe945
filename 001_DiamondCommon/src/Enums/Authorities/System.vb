' Holds the general system actions that can be granted, as string constants holding the exact text
' to match. The class is named System. Inside the Enums.Authorities namespace a bare System
' therefore names this class, and framework types there must be written as Global.System.
Namespace Enums.Authorities
    Public NotInheritable Class System
        Public Const OpenTasks As String = "Open Tasks"
        Public Const ClientFiles As String = "Client Files"
        Public Const Transaction As String = "Transaction"
        Public Const AttachItem As String = "Attach Item"
        Public Const RoutePend As String = "Route/Pend"
        Public Const WriteLetter As String = "Write Letter"
        Public Const StickyNote As String = "Sticky Note"
        Public Const ClaimLookup As String = "Claim Lookup"
        Public Const Reports As String = "Reports"
        ''' <summary>
        ''' "Advanced Lookup" is also the value of AuthorityGroup.AdvancedLookup, so the same text
        ''' names both a group and an action.
        ''' </summary>
        Public Const AdvancedLookup As String = "Advanced Lookup"
        Public Const PolicyLookup As String = "Policy Lookup"
        ''' <summary>
        ''' "Delete Write Letter Document" and "Delete Write Letter Template" share the prefix
        ''' "Delete Write Letter", so match the full value.
        ''' </summary>
        Public Const DeleteWriteLetterDocument As String = "Delete Write Letter Document"
        Public Const DeleteWriteLetterTemplate As String = "Delete Write Letter Template"
        Public Const AccessEmployeePolicies As String = "Access Employee Policies"
        Public Const AccessSystemSettingsEditor As String = "Access System Settings Editor"
        Public Const AccessDiamondTransport As String = "Access Diamond Transport"
        Public Const ModifyMenuConfigurations As String = "Modify Menu Configurations"
        Public Const ModifyWorkflowConfigurations As String = "Modify Workflow Configurations"
        ''' <summary>
        ''' The value reads "Apply Updates from Composer", which is plural and worded differently
        ''' from the identifier.
        ''' </summary>
        Public Const ApplyComposerUpdate As String = "Apply Updates from Composer"
        Public Const CheckForComposerUpdates As String = "Check For Composer Updates"
        Public Const AccessRuleManagement As String = "Access Rule Management"
        Public Const AccessDashboardAdmin As String = "Access Dashboard Admin"
        Public Const ChangeDiamondSystemName As String = "Change Diamond System Name"
        Public Const OverrideDiamondVersionForComposerUpdates As String = "Override Diamond Version for Composer Updates"
        Public Const ChangeComposerEndpoint As String = "Change Composer Endpoint"
        ''' <summary>
        ''' The words in the value appear in the opposite order to the constant name, so the name
        ''' cannot be used to rebuild the text.
        ''' </summary>
        Public Const SyncComposerToDiamond As String = "Sync Diamond To Composer"
        Public Const ClaimAuthority As String = "Claim Authority"
        Public Const SendSystemEmail As String = "Send System Email"
    End Class
End Namespace
