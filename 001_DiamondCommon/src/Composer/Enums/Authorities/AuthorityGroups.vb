' Holds the fixed authority names that permissions are checked against, sorted into one sealed
' class per area such as deployment, administration, forms and database. Each member is a Public
' Const String, so callers read one as Deployment.CanDeploy without creating any object. The same
' text recurs across groups, so a value only has its full meaning together with the class that
' holds it. Const values are copied into each calling assembly when it is compiled, so changing a
' string also means rebuilding those callers.
Namespace Composer.Enums.Authorities

    Public NotInheritable Class Deployment

        Public Const CanDeploy As String = "Can Deploy"
        Public Const CanEditEnvironment As String = "Can Edit Environment"
        Public Const CanEditDiamondMachine As String = "Can Edit Diamond Machine"
        Public Const CanDeleteEnvironment As String = "Can Delete Environment"
        ''' <summary>
        ''' The constant name leaves out Diamond but its value keeps it, so code that builds or
        ''' compares the text by hand must use the full "Can Delete Diamond Machine".
        ''' </summary>
        Public Const CanDeleteMachine As String = "Can Delete Diamond Machine"
        Public Const CanChangeProductionStatusOfMachine As String = "Can Change Production Status of Diamond Machine"
        Public Const CanLaunch As String = "Can Launch Diamond Machine"

    End Class

    ''' <summary>
    ''' The bare verbs here (Can View, Can Add, Can Delete, Can Edit) name no object, so their
    ''' meaning comes from this group. Can Edit has the same text in Forms, FormVersions,
    ''' CustomerVersions, ScreensAndWorkflows and Publisher.
    ''' </summary>
    Public NotInheritable Class Administration

        Public Const CanView As String = "Can View"
        Public Const CanAdd As String = "Can Add"
        Public Const CanDelete As String = "Can Delete"
        Public Const CanViewInactiveUsers As String = "Can View Inactive Users"
        Public Const CanEdit As String = "Can Edit"
        Public Const CanResetPasswords As String = "Can Reset Passwords"
        Public Const CanViewAuthorities As String = "Can View Authorities"
        Public Const CanEditAuthorities As String = "Can Edit Authorities"
        Public Const CanViewAccess As String = "Can View Access"
        Public Const CanEditAccess As String = "Can Edit Access"
        Public Const CanViewRoles As String = "Can View Roles"
        Public Const CanEditRoles As String = "Can Edit Roles"
        Public Const CanAccessSettings As String = "Can Access Settings"
        Public Const CanViewModuleAuthorities As String = "Can View Module Authorities"
        Public Const CanEditModuleAuthorities As String = "Can Edit Module Authorities"
        Public Const CanViewRoleInformation As String = "Can View Role Information"

    End Class

    Public NotInheritable Class AdvancedSystemManagement

        Public Const CanViewSessions As String = "Can View Sessions"
        ''' <summary>
        ''' The name says Manage but the value says Edit, so a search for this authority by its text
        ''' has to look for "Can Edit Sessions".
        ''' </summary>
        Public Const CanManageSessions As String = "Can Edit Sessions"
        Public Const CanViewErrorLog As String = "Can View Error Log"
        Public Const CanClearErrorLog As String = "Can Clear Error Log"
        Public Const CanViewDatabaseManagement As String = "Can View Database Management"
        Public Const CanEditDatabaseManagement As String = "Can Edit Database Management"
        Public Const CanViewMetadata As String = "Can View Metadata"
        Public Const CanEditMetadata As String = "Can Edit Metadata"
        Public Const CanViewDeleted As String = "Can View Deleted"
        Public Const CanViewDatabaseArchitecture As String = "Can View Database Architecture"
        Public Const CanEditDatabaseArchitecture As String = "Can Edit Database Architecture"
        ''' <summary>
        ''' Unlike its neighbours, this value has no Can prefix.
        ''' </summary>
        Public Const AdvancedDebugging As String = "Advanced Debugging"
        Public Const CanImportImplementationCode As String = "Can Import Implementation Code"

    End Class

    Public NotInheritable Class Forms

        Public Const CanEdit As String = "Can Edit"
        Public Const ReadOnlyAccessToFormSpecs As String = "Read Only Access to Form Specs"

    End Class

    Public NotInheritable Class FormVersions

        Public Const CanEdit As String = "Can Edit"
        Public Const CanEditBillingFormTrigger As String = "Can Edit Billing Form Trigger"
        Public Const CanEditFormSpecs As String = "Can Edit Form Specs"
        Public Const CanGenerateFormSpecs As String = "Can Generate Form Specs"

    End Class

    ''' <summary>
    ''' Holds only Can Edit, whose value equals Forms.CanEdit and the other Can Edit constants, so
    ''' only the class a caller names tells them apart.
    ''' </summary>
    Public NotInheritable Class CustomerVersions

        Public Const CanEdit As String = "Can Edit"

    End Class

    Public NotInheritable Class ScreensAndWorkflows

        Public Const CanEdit As String = "Can Edit"

    End Class

    Public NotInheritable Class ClaimFormVersions

        Public Const CanEditClaimFormTrigger As String = "Can Edit Claim Form Trigger"

    End Class

    Public NotInheritable Class Publisher

        Public Const CanEdit As String = "Can Edit"

    End Class

    ''' <summary>
    ''' Covers Diamond versions, base overrides and view, edit and delete rights at two data levels,
    ''' system and product, and each level has its own three constants.
    ''' </summary>
    Public NotInheritable Class Database

        Public Const CanAddDiamondVersion As String = "Can Add Diamond Version"
        Public Const CanBaseOverride As String = "Can Base Override"
        Public Const CanDeleteDiamondVersion As String = "Can Delete Diamond Version"
        Public Const CanViewSystemData As String = "Can View System Data"
        Public Const CanEditSystemData As String = "Can Edit System Data"
        Public Const CanDeleteSystemData As String = "Can Delete System Data"
        Public Const CanViewProductLevelData As String = "Can View Product Level Data"
        Public Const CanEditProductLevelData As String = "Can Edit Product Level Data"
        Public Const CanDeleteProductLevelData As String = "Can Delete Product Level Data"

    End Class

End Namespace
