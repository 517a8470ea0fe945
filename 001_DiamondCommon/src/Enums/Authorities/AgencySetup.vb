' Agency setup authority names as string constants, grouped into general agency rights, section
' edit rights and commission statement access. Being Const, each value is compiled into the code
' that uses it.
Namespace Enums.Authorities
    Public NotInheritable Class AgencySetup
        ''' <summary>
        ''' FileManager.AllowAccess holds the same text, so the string alone does not show which
        ''' area it names.
        ''' </summary>
        Public Const AllowAccess As String = "Allow Access"
        Public Const EditAgencyEFTInformation As String = "Edit Agency EFT Information"
        Public Const AgencyPayPlanLinks As String = "Agency Pay Plan Links"
        Public Const AddAgencyForms As String = "Add Agency Forms"
        Public Const DeleteAgencyForms As String = "Delete Agency Forms"
        Public Const ViewAgencyForms As String = "View Agency Forms"
        Public Const AddAgencyCustomData As String = "Add Agency Custom Data"
        Public Const DeleteAgencyCustomData As String = "Delete Agency Custom Data"
        Public Const EditAgencyCustomData As String = "Edit Agency Custom Data"
        Public Const AgencyMarketing As String = "Agency Marketing"

        ''' <summary>
        ''' Edit names follow the pattern "Section - Edit", and the spaced hyphen is part of each
        ''' value.
        ''' </summary>
        Public Const GeneralInformationEdit As String = "General Information - Edit"
        Public Const ProducersEdit As String = "Producers - Edit"
        Public Const InterfaceInformationEdit As String = "Interface Information - Edit"
        Public Const MiscellaneousInformationEdit As String = "Miscellaneous Information - Edit"
        Public Const ExperienceInformationEdit As String = "Experience Information - Edit"
        Public Const AddProducer As String = "Add Producer"
        Public Const WorkflowQueuesEdit As String = "Workflow Queues - Edit"

        Public Const SecondaryUnderwritersEdit As String = "Secondary Underwriters - Edit"
        Public Const AgencyFormSuppressionEdit As String = "Agency Form Suppression - Edit"
        Public Const AgencyProfilesEdit As String = "Agency Profiles - Edit"

        ''' <summary>
        ''' The value's wording differs from the constant name, so search by value when tracing its
        ''' use.
        ''' </summary>
        Public Const AgencyCommissionAccess As String = "Access Agency Commission Statements"

    End Class
End Namespace
