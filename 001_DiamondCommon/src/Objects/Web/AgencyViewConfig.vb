' Holds one set of display and behaviour settings for the agency view. It covers which buttons,
' sections and header controls appear, and how cancel, finalize and route-to-underwriting actions
' behave. It is kept as a serializable record mapped to a table row keyed by web version id and
' controller config id. Each setting lives in a protected field that carries a column mapping and
' a data-contract name, and a public property reads it and mostly writes through the base class's
' SetFieldValue or SetFieldValue2. Two nested AgencyViewTopBottomConfig objects are exposed as
' named children and folded into Compare, IsEqualTo and ToXElement. Serialization callbacks keep
' the transaction-types string empty in memory but leave blank values out of the serialized form.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Ralrolor.RuleEngine.Common
Imports System.Linq.Expressions
Imports Diamond.Common.Composer
Imports Diamond.Common.Composer.Objects
Imports Newtonsoft.Json
Imports Diamond.Common.Services.Messages.ComposerResource

Namespace Objects.Web
''' <summary>
''' The Table attribute ties the class to a row identified by the webversion_id and
''' webversioncontrollerconfig_id columns, which are also the DataField columns of the identity
''' fields below. KnownType registers AgencyViewTopBottomConfig as a known type for the
''' data-contract serializer, alongside the two nested members that are declared with that type.
''' </summary>
<Serializable>
<Table("Connection_Diamond", "WebVersionControllerConfig", Nothing, "cx.WebVersionControllerConfig", "WebVersionControllerConfig", "webversion_id", "webversioncontrollerconfig_id")>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(AgencyViewTopBottomConfig))>
Public Class AgencyViewConfig
    Inherits ComponentBase

    ''' <summary>
    ''' Caches the children registry built on the first read of Children. NonSerialized keeps it out
    ''' of binary serialization, and having no DataMember keeps it out of the data contract. A
    ''' deserialized instance therefore starts with Nothing here and rebuilds the registry lazily.
    ''' </summary>
    <NonSerialized>
    Private m_Children As Children(Of AgencyViewConfig)

#Region "Properties"

    ''' <summary>
    ''' Every setting pairs a DataField column name with a DataMember name. EmitDefaultValue:=False
    ''' means a False, 0 or Nothing value is left out of the serialized data contract rather than
    ''' written explicitly.
    ''' </summary>
    <DataField("always_showsubmitbutton", True)>
    <DataMember(EmitDefaultValue:=False, Name:="AlwaysShowSubmitButton")>
    Protected m_AlwaysShowSubmitButton As Boolean

    ''' <summary>
    ''' Has a DataMember but no DataField, unlike the identity fields below, so it travels in the
    ''' data contract without a column mapping declared here. The CheckInNum property overrides the
    ''' base member to read and write this field.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="CheckInNum")>
    Protected m_CheckInNum As Integer

    ''' <summary>
    ''' Together with the controller config id this matches the two key columns named in the class's
    ''' Table attribute.
    ''' </summary>
    <DataField("webversion_id")>
    <DataMember(EmitDefaultValue:=False, Name:="WebVersionId")>
    Protected m_WebVersionId As Integer

    ''' <summary>
    ''' Backs both WebVersionControllerConfigId and the overridden ComponentId, so a write through
    ''' either property lands in this one field.
    ''' </summary>
    <DataField("webversioncontrollerconfig_id")>
    <DataMember(EmitDefaultValue:=False, Name:="WebVersionControllerConfigId")>
    Protected m_WebVersionControllerConfigId As Integer

    <DataField("webversioncontrollerconfig_key")>
    <DataMember(EmitDefaultValue:=False, Name:="WebVersionControllerConfigKey")>
    Protected m_WebVersionControllerConfigKey As Integer

    <DataField("webversionworkspace_key", True)>
    <DataMember(EmitDefaultValue:=False, Name:="WebVersionWorkspaceKey")>
    Protected m_WebVersionWorkspaceKey As Integer

    ''' <summary>
    ''' Holds a control name as plain text; nothing in this class checks it against a list of
    ''' controls or validates its form.
    ''' </summary>
    <DataField("header_control_name")>
    <DataMember(EmitDefaultValue:=False, Name:="HeaderControl")>
    Protected m_HeaderControl As String

    <DataField("tab_header_control_name")>
    <DataMember(EmitDefaultValue:=False, Name:="TabHeaderControl")>
    Protected m_TabHeaderControl As String

    ''' <summary>
    ''' Field initializers such as this True run only when the object is constructed in code. The
    ''' data-contract serializer runs no constructor or initializer, so a member left out of the
    ''' stream (which EmitDefaultValue:=False does for False) comes back as False. A False therefore
    ''' survives a data-contract round trip, while a serializer that constructs the object first
    ''' would find True here.
    ''' </summary>
    <DataField("show_cancel_quote_button")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowCancelQuoteButton")>
    Protected m_ShowCancelQuoteButton As Boolean = True

    <DataField("show_quote_section")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowQuoteSection")>
    Protected m_ShowQuoteSection As Boolean = True

    <DataField("cancel_quote_button_deletes_quote_on_endorsement")>
    <DataMember(EmitDefaultValue:=False, Name:="CancelQuoteButtonDeletesQuoteOnEndorsement")>
    Protected m_CancelQuoteButtonDeletesQuoteOnEndorsement As Boolean

    <DataField("cancel_quote_button_deletes_quote_on_all_workflows")>
    <DataMember(EmitDefaultValue:=False, Name:="CancelQuoteButtonDeletesQuoteOnAllWorkflows")>
    Protected m_CancelQuoteButtonDeletesQuoteOnAllWorkflows As Boolean

    <DataField("hide_route_to_underwriting_button_on_quote")>
    <DataMember(EmitDefaultValue:=False, Name:="HideRouteToUnderwritingButtonOnQuote")>
    Protected m_HideRouteToUnderwritingButtonOnQuote As Boolean

    <DataField("open_all_expanders")>
    <DataMember(EmitDefaultValue:=False, Name:="OpenAllExpanders")>
    Protected m_OpenAllExpanders As Boolean

    <DataField("hide_route_to_underwriting_button_on_app")>
    <DataMember(EmitDefaultValue:=False, Name:="HideRouteToUnderwritingButtonOnApp")>
    Protected m_HideRouteToUnderwritingButtonOnApp As Boolean

    ''' <summary>
    ''' This is the only field with EmitDefaultValue:=True, so it is written to the serialized
    ''' output even when False. It also defaults to True in both the initializer and the property's
    ''' DefaultValue attribute.
    ''' </summary>
    <DataField("hide_route_to_underwriting_button_on_all_claims")>
    <DataMember(EmitDefaultValue:=True, Name:="HideRouteToUnderwritingButtonOnAllClaims")>
    Protected m_HideRouteToUnderwritingButtonOnAllClaims As Boolean = True

    <DataField("hide_route_to_underwriting_button_on_all")>
    <DataMember(EmitDefaultValue:=False, Name:="HideRouteToUnderwritingButtonOnAll")>
    Protected m_HideRouteToUnderwritingButtonOnAll As Boolean

    <DataField("show_save_exit_button")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowSaveExitButton")>
    Protected m_ShowSaveExitButton As Boolean = True

    <DataField("show_save_exit_claim_button")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowSaveExitClaimButton")>
    Protected m_ShowSaveExitClaimButton As Boolean = True

    <DataField("show_quote_number_on_endorsement")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowQuoteNumberOnEndorsement")>
    Protected m_ShowQuoteNumberOnEndorsement As Boolean = True

    ''' <summary>
    ''' Like CheckInNum, this has a DataMember but no DataField, so it is serialized without a
    ''' column mapping declared on this class.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="ShowTransactionDates")>
    Protected m_ShowTransactionDates As Boolean

    <DataField("display_route_to_underwriting_cancel_button")>
    <DataMember(EmitDefaultValue:=False, Name:="DisplayRouteToUnderwritingCancelButton")>
    Protected m_DisplayRouteToUnderwritingCancelButton As Boolean = True

    ''' <summary>
    ''' The same literal appears in the property's DefaultValue attribute. A change to one should be
    ''' made to both so they keep matching.
    ''' </summary>
    <DataField("display_warning_on_route_custom_text")>
    <DataMember(EmitDefaultValue:=False, Name:="DisplayWarningOnRouteCustomText")>
    Protected m_DisplayWarningOnRouteCustomText As String = "This policy will be routed to underwriting. Do you wish to continue?"

    <DataField("Hide_Text_Area_On_Route_To_Underwriting_Popup")>
    <DataMember(EmitDefaultValue:=False, Name:="HideTextAreaOnRouteToUnderwritingPopup")>
    Protected m_HideTextAreaOnRouteToUnderwritingPopup As Boolean = False

    <DataField("Concat_TreeView_Policy_Number_Suffix")>
    <DataMember(EmitDefaultValue:=False, Name:="ConcatTreeViewPolicyNumberSuffix")>
    Protected m_ConcatTreeViewPolicyNumberSuffix As Boolean = False

    ''' <summary>
    ''' Each instance owns its own top and bottom nested configs, constructed with True for the top
    ''' and False for the bottom. These members have no DataField, so they are not columns of this
    ''' row. Generic code reaches them through the Children registry, and callers through the two
    ''' properties.
    ''' </summary>
    <DataMember(EmitDefaultValue:=False, Name:="AgencyViewTopConfig")>
    Protected m_AgencyViewTopConfig As New AgencyViewTopBottomConfig(True)

    <DataMember(EmitDefaultValue:=False, Name:="AgencyViewBottomConfig")>
    Protected m_AgencyViewBottomConfig As New AgencyViewTopBottomConfig(False)

    ''' <summary>
    ''' A plain integer with no range check in this class. 0 is both the field default and a value
    ''' that EmitDefaultValue:=False leaves out of the output.
    ''' </summary>
    <DataField("policy_bridging_tab_strip_index")>
    <DataMember(EmitDefaultValue:=False, Name:="PolicyBridgingTabStripIndex")>
    Protected m_PolicyBridgingTabStripIndex As Integer

    ''' <summary>
    ''' Free-form text whose format this class never parses. The serialization callbacks at the end
    ''' keep it as an empty string in memory and turn a blank value into Nothing while it is
    ''' written, so the member is then left out of the stream.
    ''' </summary>
    <DataField("transaction_treeview_transaction_types")>
    <DataMember(EmitDefaultValue:=False, Name:="TransactionTreeviewTransactionTypes")>
    Protected m_TransactionTreeviewTransactionTypes As String

    <DataField("show_new_quote_button_in_treeview")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowNewQuoteButtonInTreeView")>
    Protected m_ShowNewQuoteButtonInTreeView As Boolean = True

    <DataField("show_promote_and_issue_button")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowPromoteAndIssueButton")>
    Protected m_ShowPromoteAndIssueButton As Boolean = True

    <DataField("hide_nav_bar_on_pending_reinstatement")>
    <DataMember(EmitDefaultValue:=False, Name:="HideNavBarOnPendingReinstatement")>
    Protected m_HideNavBarOnPendingReinstatement As Boolean

    <DataField("cancel_reinstatement_quote_button_deletes_quote_on_reinstatement")>
    <DataMember(EmitDefaultValue:=False, Name:="CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement")>
    Protected m_CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement As Boolean

    <DataField("show_cancel_reinstatement_quote_button")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowCancelReinstatementQuoteButton")>
    Protected m_ShowCancelReinstatementQuoteButton As Boolean

    <DataField("show_finalize_button_on_reinstatement")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowFinalizeButtonOnReinstatement")>
    Protected m_ShowFinalizeButtonOnReinstatement As Boolean = True

    <DataField("skip_finalize_confirmation_message")>
    <DataMember(EmitDefaultValue:=False, Name:="SkipFinalizeConfirmationMessage")>
    Protected m_SkipFinalizeConfirmationMessage As Boolean

    <DataField("show_accept_renewal_offer")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowAcceptRenewalOffer")>
    Protected m_ShowAcceptRenewalOffer As Boolean

    <DataField("show_agency_for_client_user")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowAgencyForClientUser")>
    Protected m_ShowAgencyForClientUser As Boolean

    <DataField("show_delete_quote_button")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowDeleteQuoteButton")>
    Protected m_ShowDeleteQuoteButton As Boolean = False

    <DataField("show_document_library_on_quote_button")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowDocumentLibraryOnQuoteButton")>
    Protected m_ShowDocumentLibraryOnQuoteButton As Boolean

    <DataField("show_finalize_button_on_error")>
    <DataMember(EmitDefaultValue:=False, Name:="ShowFinalizeButtonOnError")>
    Protected m_ShowFinalizeButtonOnError As Boolean

    <DataField("hide_bottom_header_control")>
    <DataMember(EmitDefaultValue:=False, Name:="HideBottomHeaderControl")>
    Protected m_HideBottomHeaderControl As Boolean

    <DataField("use_legacy_tab_header_control")>
    <DataMember(EmitDefaultValue:=False, Name:="UseLegacyTabHeaderControl")>
    Protected m_UseLegacyTabHeaderControl As Boolean = True

#End Region

#Region "Methods"

    ''' <summary>
    ''' Builds the named children registry once and caches it in m_Children. It then registers the
    ''' bottom and top nested configs under their property names, each with a getter and a setter
    ''' lambda. Generic code can then read or replace either one without knowing this type. The
    ''' lambdas read the properties at call time, so a config replaced later through
    ''' AgencyViewTopConfig or AgencyViewBottomConfig is still what the registry returns.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
            If (m_Children Is Nothing) Then
                ' MyBase.Children is handed to the new registry's constructor, so it is built on
                ' the base class's registry.
                m_Children = New Children(Of AgencyViewConfig)(MyBase.Children)
                m_Children.Add(Of AgencyViewTopBottomConfig)("AgencyViewBottomConfig", Function(x) x.AgencyViewBottomConfig, Sub(x, y) x.AgencyViewBottomConfig = y)
                m_Children.Add(Of AgencyViewTopBottomConfig)("AgencyViewTopConfig", Function(x) x.AgencyViewTopConfig, Sub(x, y) x.AgencyViewTopConfig = y)
            End If
            Return m_Children
        End Get
    End Property

#Region "Overrides"

    ''' <summary>
    ''' Most Boolean settings follow this shape. The getter returns the backing field, and the
    ''' setter passes the field by reference, the new value, the property name as a string and a
    ''' flag to SetFieldValue or SetFieldValue2 from the base class. In every setter here the name
    ''' string equals the property name, and copies of the pattern should keep it that way.
    ''' </summary>
    <System.ComponentModel.DefaultValue(False)>
    Public Property AlwaysShowSubmitButton As Boolean
        Get
            Return m_AlwaysShowSubmitButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_AlwaysShowSubmitButton, value, "AlwaysShowSubmitButton", False)
        End Set
    End Property

    ''' <summary>
    ''' Overrides the base CheckInNum so it reads and writes this class's own field through
    ''' SetFieldValue2.
    ''' </summary>
    Public Overrides Property CheckInNum As Integer
        Get
            Return m_CheckInNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue2(m_CheckInNum, value, "CheckInNum", True)
        End Set
    End Property

    ''' <summary>
    ''' Aliases the base ComponentId onto WebVersionControllerConfigId. The getter reads that
    ''' property and the setter calls its setter, so there is no separate field and that property's
    ''' setter logic applies. Setting ComponentId to 5 makes WebVersionControllerConfigId 5, and the
    ''' reverse also holds.
    ''' </summary>
    Public Overrides Property ComponentId As Integer
        Get
            Return WebVersionControllerConfigId
        End Get
        Set(ByVal value As Integer)
            WebVersionControllerConfigId = value
        End Set
    End Property

#End Region

#Region "Custom"

    ''' <summary>
    ''' Identity values use SetFieldValue2 with True as the last argument. A few settings further
    ''' down do the same, namely ShowAcceptRenewalOffer, HideBottomHeaderControl and
    ''' UseLegacyTabHeaderControl.
    ''' </summary>
    Public Property WebVersionId As Integer
        Get
            Return m_WebVersionId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue2(m_WebVersionId, value, "WebVersionId", True)
        End Set
    End Property

    Public Property WebVersionControllerConfigId As Integer
        Get
            Return m_WebVersionControllerConfigId
        End Get
        Set(ByVal value As Integer)
            SetFieldValue2(m_WebVersionControllerConfigId, value, "WebVersionControllerConfigId", True)
        End Set
    End Property

    Public Property WebVersionControllerConfigKey As Integer
        Get
            Return m_WebVersionControllerConfigKey
        End Get
        Set(ByVal value As Integer)
            SetFieldValue2(m_WebVersionControllerConfigKey, value, "WebVersionControllerConfigKey", True)
        End Set
    End Property

    Public Property WebVersionWorkspaceKey As Integer
        Get
            Return m_WebVersionWorkspaceKey
        End Get
        Set(ByVal value As Integer)
            SetFieldValue2(m_WebVersionWorkspaceKey, value, "WebVersionWorkspaceKey", True)
        End Set
    End Property

    ''' <summary>
    ''' String settings start as Nothing in their fields while the DefaultValue attribute declares
    ''' an empty string. IsEqualTo compares them through SafeValue, and Compare and ToXElement pass
    ''' them on as they are.
    ''' </summary>
    <System.ComponentModel.DefaultValue("")>
    Public Property HeaderControl As String
        Get
            Return m_HeaderControl
        End Get
        Set(ByVal value As String)
            SetFieldValue2(m_HeaderControl, value, "HeaderControl", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue("")>
    Public Property TabHeaderControl As String
        Get
            Return m_TabHeaderControl
        End Get
        Set(ByVal value As String)
            SetFieldValue2(m_TabHeaderControl, value, "TabHeaderControl", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowCancelQuoteButton As Boolean
        Get
            Return m_ShowCancelQuoteButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowCancelQuoteButton, value, "ShowCancelQuoteButton", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowQuoteSection As Boolean
        Get
            Return m_ShowQuoteSection
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowQuoteSection, value, "ShowQuoteSection", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property CancelQuoteButtonDeletesQuoteOnEndorsement As Boolean
        Get
            Return m_CancelQuoteButtonDeletesQuoteOnEndorsement
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_CancelQuoteButtonDeletesQuoteOnEndorsement, value, "CancelQuoteButtonDeletesQuoteOnEndorsement", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property CancelQuoteButtonDeletesQuoteOnAllWorkflows As Boolean
        Get
            Return m_CancelQuoteButtonDeletesQuoteOnAllWorkflows
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_CancelQuoteButtonDeletesQuoteOnAllWorkflows, value, "CancelQuoteButtonDeletesQuoteOnAllWorkflows", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property HideRouteToUnderwritingButtonOnQuote As Boolean
        Get
            Return m_HideRouteToUnderwritingButtonOnQuote
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HideRouteToUnderwritingButtonOnQuote, value, "HideRouteToUnderwritingButtonOnQuote", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property OpenAllExpanders As Boolean
        Get
            Return m_OpenAllExpanders
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_OpenAllExpanders, value, "OpenAllExpanders", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property HideRouteToUnderwritingButtonOnApp As Boolean
        Get
            Return m_HideRouteToUnderwritingButtonOnApp
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HideRouteToUnderwritingButtonOnApp, value, "HideRouteToUnderwritingButtonOnApp", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property HideRouteToUnderwritingButtonOnAllClaims As Boolean
        Get
            Return m_HideRouteToUnderwritingButtonOnAllClaims
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HideRouteToUnderwritingButtonOnAllClaims, value, "HideRouteToUnderwritingButtonOnAllClaims", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property HideRouteToUnderwritingButtonOnAll As Boolean
        Get
            Return m_HideRouteToUnderwritingButtonOnAll
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HideRouteToUnderwritingButtonOnAll, value, "HideRouteToUnderwritingButtonOnAll", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowSaveExitButton As Boolean
        Get
            Return m_ShowSaveExitButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowSaveExitButton, value, "ShowSaveExitButton", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowSaveExitClaimButton As Boolean
        Get
            Return m_ShowSaveExitClaimButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowSaveExitClaimButton, value, "ShowSaveExitClaimButton", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowQuoteNumberOnEndorsement As Boolean
        Get
            Return m_ShowQuoteNumberOnEndorsement
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowQuoteNumberOnEndorsement, value, "ShowQuoteNumberOnEndorsement", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property ShowTransactionDates As Boolean
        Get
            Return m_ShowTransactionDates
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowTransactionDates, value, "ShowTransactionDates", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property DisplayRouteToUnderwritingCancelButton As Boolean
        Get
            Return m_DisplayRouteToUnderwritingCancelButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_DisplayRouteToUnderwritingCancelButton, value, "DisplayRouteToUnderwritingCancelButton", False)
        End Set
    End Property

    ''' <summary>
    ''' The attribute text equals the field initializer's literal.
    ''' </summary>
    <System.ComponentModel.DefaultValue("This policy will be routed to underwriting. Do you wish to continue?")>
    Public Property DisplayWarningOnRouteCustomText As String
        Get
            Return m_DisplayWarningOnRouteCustomText
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_DisplayWarningOnRouteCustomText, value, "DisplayWarningOnRouteCustomText", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property HideTextAreaOnRouteToUnderwritingPopup As Boolean
        Get
            Return m_HideTextAreaOnRouteToUnderwritingPopup
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HideTextAreaOnRouteToUnderwritingPopup, value, "HideTextAreaOnRouteToUnderwritingPopup", False)
        End Set
    End Property

    ''' <summary>
    ''' Has no DefaultValue attribute and is not read by Compare, IsEqualTo or ToXElement. Its value
    ''' is carried only by the data contract and the column mapping.
    ''' </summary>
    Public Property ConcatTreeViewPolicyNumberSuffix As Boolean
        Get
            Return m_ConcatTreeViewPolicyNumberSuffix
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ConcatTreeViewPolicyNumberSuffix, value, "ConcatTreeViewPolicyNumberSuffix", False)
        End Set
    End Property

    ''' <summary>
    ''' Replacing a nested config goes through SetFieldValue like the Boolean settings. If it is set
    ''' to Nothing, Compare, IsEqualTo and ToXElement skip that side entirely, because each checks
    ''' this instance's config for Nothing before using it.
    ''' </summary>
    Public Property AgencyViewTopConfig As AgencyViewTopBottomConfig
        Get
            Return m_AgencyViewTopConfig
        End Get
        Set(ByVal value As AgencyViewTopBottomConfig)
            SetFieldValue(m_AgencyViewTopConfig, value, "AgencyViewTopConfig", False)
        End Set
    End Property

    Public Property AgencyViewBottomConfig As AgencyViewTopBottomConfig
        Get
            Return m_AgencyViewBottomConfig
        End Get
        Set(ByVal value As AgencyViewTopBottomConfig)
            SetFieldValue(m_AgencyViewBottomConfig, value, "AgencyViewBottomConfig", False)
        End Set
    End Property

    ''' <summary>
    ''' Assigns the field directly rather than through SetFieldValue, so none of that helper's
    ''' handling happens when the index changes. The same holds for
    ''' TransactionTreeviewTransactionTypes, ShowNewQuoteButtonInTreeView, ShowPromoteAndIssueButton
    ''' and ShowFinalizeButtonOnError.
    ''' </summary>
    Public Property PolicyBridgingTabStripIndex As Integer
        Get
            Return m_PolicyBridgingTabStripIndex
        End Get
        Set(ByVal value As Integer)
            m_PolicyBridgingTabStripIndex = value
        End Set
    End Property

    ''' <summary>
    ''' Accepts any string, including Nothing. The OnSerialized and OnDeserialized callbacks turn
    ''' Nothing into an empty string, but a Nothing assigned here stays Nothing until one of them
    ''' runs.
    ''' </summary>
    Public Property TransactionTreeviewTransactionTypes As String
        Get
            Return m_TransactionTreeviewTransactionTypes
        End Get
        Set(ByVal value As String)
            m_TransactionTreeviewTransactionTypes = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowNewQuoteButtonInTreeView As Boolean
        Get
            Return m_ShowNewQuoteButtonInTreeView
        End Get
        Set(ByVal value As Boolean)
            m_ShowNewQuoteButtonInTreeView = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowPromoteAndIssueButton As Boolean
        Get
            Return m_ShowPromoteAndIssueButton
        End Get
        Set(ByVal value As Boolean)
            m_ShowPromoteAndIssueButton = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property HideNavBarOnPendingReinstatement As Boolean
        Get
            Return m_HideNavBarOnPendingReinstatement
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_HideNavBarOnPendingReinstatement, value, "HideNavBarOnPendingReinstatement", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement As Boolean
        Get
            Return m_CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement, value, "CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property ShowCancelReinstatementQuoteButton As Boolean
        Get
            Return m_ShowCancelReinstatementQuoteButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowCancelReinstatementQuoteButton, value, "ShowCancelReinstatementQuoteButton", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property ShowFinalizeButtonOnReinstatement As Boolean
        Get
            Return m_ShowFinalizeButtonOnReinstatement
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowFinalizeButtonOnReinstatement, value, "ShowFinalizeButtonOnReinstatement", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property SkipFinalizeConfirmationMessage As Boolean
        Get
            Return m_SkipFinalizeConfirmationMessage
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_SkipFinalizeConfirmationMessage, value, "SkipFinalizeConfirmationMessage", False)
        End Set
    End Property

    Public Property ShowAcceptRenewalOffer As Boolean
        Get
            Return m_ShowAcceptRenewalOffer
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue2(m_ShowAcceptRenewalOffer, value, "ShowAcceptRenewalOffer", True)
        End Set
    End Property

    ''' <summary>
    ''' Like ConcatTreeViewPolicyNumberSuffix, this setting is not read by Compare, IsEqualTo or
    ''' ToXElement.
    ''' </summary>
    Public Property ShowAgencyForClientUser As Boolean
        Get
            Return m_ShowAgencyForClientUser
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowAgencyForClientUser, value, "ShowAgencyForClientUser", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property ShowDeleteQuoteButton As Boolean
        Get
            Return m_ShowDeleteQuoteButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowDeleteQuoteButton, value, "ShowDeleteQuoteButton", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property ShowDocumentLibraryOnQuoteButton As Boolean
        Get
            Return m_ShowDocumentLibraryOnQuoteButton
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue(m_ShowDocumentLibraryOnQuoteButton, value, "ShowDocumentLibraryOnQuoteButton", False)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property ShowFinalizeButtonOnError As Boolean
        Get
            Return m_ShowFinalizeButtonOnError
        End Get
        Set(ByVal value As Boolean)
            m_ShowFinalizeButtonOnError = value
        End Set
    End Property

    <System.ComponentModel.DefaultValue(False)>
    Public Property HideBottomHeaderControl As Boolean
        Get
            Return m_HideBottomHeaderControl
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue2(m_HideBottomHeaderControl, value, "HideBottomHeaderControl", True)
        End Set
    End Property

    <System.ComponentModel.DefaultValue(True)>
    Public Property UseLegacyTabHeaderControl As Boolean
        Get
            Return m_UseLegacyTabHeaderControl
        End Get
        Set(ByVal value As Boolean)
            SetFieldValue2(m_UseLegacyTabHeaderControl, value, "UseLegacyTabHeaderControl", True)
        End Set
    End Property

    ''' <summary>
    ''' Returns one ComponentChanges entry for each checked setting that differs from
    ''' otherAgencyViewConfig, recording this instance's value. Any top and bottom nested changes
    ''' follow, each group led by a marker entry. The argument must not be Nothing, since every
    ''' check reads its members. Each entry goes through the rule engine's AddComponentChangesToList
    ''' with a readable message, the property name as key, this instance's value and a number that
    ''' runs 1 to 25 in check order. The settings checked are listed by hand and differ from
    ''' IsEqualTo's list, so a new setting must be added to each method that should see it.
    ''' </summary>
    Public Function Compare(ByVal otherAgencyViewConfig As AgencyViewConfig) As List(Of ComponentChanges)
        Dim componentChanges As New List(Of ComponentChanges)

        'show quote buttons
        If Me.ShowCancelQuoteButton <> otherAgencyViewConfig.ShowCancelQuoteButton Then
            ' Concatenating a Boolean puts True or False into the text. If ShowCancelQuoteButton
            ' is False here and True on the other, the entry's message ends in False, its value is
            ' False and its number is 1.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show cancel quote button has been set to " & Me.ShowCancelQuoteButton, "ShowCancelQuoteButton", Me.ShowCancelQuoteButton, 1, Nothing, 0)
        End If
        If Me.ShowCancelReinstatementQuoteButton <> otherAgencyViewConfig.ShowCancelReinstatementQuoteButton Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show cancel reinstatement button has been set to " & Me.ShowCancelReinstatementQuoteButton, "ShowCancelReinstatementQuoteButton", Me.ShowCancelReinstatementQuoteButton, 2, Nothing, 0)
        End If
        If Me.ShowNewQuoteButtonInTreeView <> otherAgencyViewConfig.ShowNewQuoteButtonInTreeView Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show new quote button in treeview has been set to " & Me.ShowNewQuoteButtonInTreeView, "ShowNewQuoteButtonInTreeView", Me.ShowNewQuoteButtonInTreeView, 3, Nothing, 0)
        End If
        If Me.ShowPromoteAndIssueButton <> otherAgencyViewConfig.ShowPromoteAndIssueButton Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show promote and issue button has been set to " & Me.ShowPromoteAndIssueButton, "ShowPromoteAndIssueButton", Me.ShowPromoteAndIssueButton, 4, Nothing, 0)
        End If
        If Me.HideNavBarOnPendingReinstatement <> otherAgencyViewConfig.HideNavBarOnPendingReinstatement Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "hide nav bar on pending reinstatement has been set to " & Me.HideNavBarOnPendingReinstatement, "HideNavBarOnPendingReinstatement", Me.HideNavBarOnPendingReinstatement, 5, Nothing, 0)
        End If
        If Me.ShowQuoteSection <> otherAgencyViewConfig.ShowQuoteSection Then
            ' The message calls this setting the quote type radio buttons while the key stays
            ' ShowQuoteSection, so search for the key rather than the wording.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show quote type radio buttons has been set to " & Me.ShowQuoteSection, "ShowQuoteSection", Me.ShowQuoteSection, 6, Nothing, 0)
        End If

        'cancel quote button
        If Me.CancelQuoteButtonDeletesQuoteOnEndorsement <> otherAgencyViewConfig.CancelQuoteButtonDeletesQuoteOnEndorsement Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "should 'cancel quote' delete quotes on endorsement has been set to " & Me.CancelQuoteButtonDeletesQuoteOnEndorsement, "CancelQuoteButtonDeletesQuoteOnEndorsement", Me.CancelQuoteButtonDeletesQuoteOnEndorsement, 7, Nothing, 0)
        End If
        If Me.CancelQuoteButtonDeletesQuoteOnAllWorkflows <> otherAgencyViewConfig.CancelQuoteButtonDeletesQuoteOnAllWorkflows Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "should delete quote on 'cancel quote' has been set to " & Me.CancelQuoteButtonDeletesQuoteOnAllWorkflows, "CancelQuoteButtonDeletesQuoteOnAllWorkflows", Me.CancelQuoteButtonDeletesQuoteOnAllWorkflows, 8, Nothing, 0)
        End If

        'show route to underwriting buttons
        If Me.HideRouteToUnderwritingButtonOnQuote <> otherAgencyViewConfig.HideRouteToUnderwritingButtonOnQuote Then
            ' Hide flags are reported in show terms: the message uses Not of the flag while the
            ' value passed stays the raw hide flag. With HideRouteToUnderwritingButtonOnQuote True
            ' here and False on the other, the message ends in False and the value is True. The
            ' same inversion applies to the app and all-workflows checks below.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show route to underwriting button on quote has been set to " & Not Me.HideRouteToUnderwritingButtonOnQuote, "HideRouteToUnderwritingButtonOnQuote", Me.HideRouteToUnderwritingButtonOnQuote, 9, Nothing, 0)
        End If
        If Me.HideRouteToUnderwritingButtonOnApp <> otherAgencyViewConfig.HideRouteToUnderwritingButtonOnApp Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show route to underwriting button on app has been set to " & Not Me.HideRouteToUnderwritingButtonOnApp, "HideRouteToUnderwritingButtonOnApp", Me.HideRouteToUnderwritingButtonOnApp, 10, Nothing, 0)
        End If
        If Me.HideRouteToUnderwritingButtonOnAll <> otherAgencyViewConfig.HideRouteToUnderwritingButtonOnAll Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show route to underwriting button has been set to " & Not Me.HideRouteToUnderwritingButtonOnAll, "HideRouteToUnderwritingButtonOnAll", Me.HideRouteToUnderwritingButtonOnAll, 11, Nothing, 0)
        End If

        'show save exit button
        If Me.ShowSaveExitButton <> otherAgencyViewConfig.ShowSaveExitButton Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show save exit button has been set to " & Me.ShowSaveExitButton, "ShowSaveExitButton", Me.ShowSaveExitButton, 12, Nothing, 0)
        End If
        If Me.ShowSaveExitClaimButton <> otherAgencyViewConfig.ShowSaveExitClaimButton Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show save exit claim button has been set to " & Me.ShowSaveExitClaimButton, "ShowSaveExitClaimButton", Me.ShowSaveExitClaimButton, 13, Nothing, 0)
        End If

        'show quote number on endorsement workflow
        If Me.ShowQuoteNumberOnEndorsement <> otherAgencyViewConfig.ShowQuoteNumberOnEndorsement Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show quote number on endorsement workflow has been set to " & Me.ShowQuoteNumberOnEndorsement, "ShowQuoteNumberOnEndorsement", Me.ShowQuoteNumberOnEndorsement, 14, Nothing, 0)
        End If

        'route to underwriting
        If Me.DisplayRouteToUnderwritingCancelButton <> otherAgencyViewConfig.DisplayRouteToUnderwritingCancelButton Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show route to underwriting cancel button has been set to " & Me.DisplayRouteToUnderwritingCancelButton, "DisplayRouteToUnderwritingCancelButton", Me.DisplayRouteToUnderwritingCancelButton, 15, Nothing, 0)
        End If
        ' String settings are compared with Visual Basic's <> operator, which treats Nothing and
        ' an empty string as equal. Nothing on one side and "" on the other therefore adds no
        ' entry.
        If Me.DisplayWarningOnRouteCustomText <> otherAgencyViewConfig.DisplayWarningOnRouteCustomText Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "route to underwriting warning text has been set to " & Me.DisplayWarningOnRouteCustomText, "DisplayWarningOnRouteCustomText", Me.DisplayWarningOnRouteCustomText, 16, Nothing, 0)
        End If

        'misc configs
        If Me.TransactionTreeviewTransactionTypes <> otherAgencyViewConfig.TransactionTreeviewTransactionTypes Then
            ' The Nothing-equals-empty rule matters here, because the serialization callbacks
            ' switch this field between Nothing and an empty string.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "transaction treeview transaction types has been set to " & Me.TransactionTreeviewTransactionTypes, "TransactionTreeviewTransactionTypes", Me.TransactionTreeviewTransactionTypes, 17, Nothing, 0)
        End If
        If Me.PolicyBridgingTabStripIndex <> otherAgencyViewConfig.PolicyBridgingTabStripIndex Then
            ' The integer is concatenated into the text. An index of 2 here against 0 on the other
            ' gives a message ending in 2, with value 2 and number 18.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "policy bridging tabstrip index has been set to " & Me.PolicyBridgingTabStripIndex, "PolicyBridgingTabStripIndex", Me.PolicyBridgingTabStripIndex, 18, Nothing, 0)
        End If

        If Me.CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement <> otherAgencyViewConfig.CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "should 'cancel quote' delete quotes on endorsement has been set to " & Me.CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement, "CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement", Me.CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement, 19, Nothing, 0)
        End If

        If Me.ShowFinalizeButtonOnReinstatement <> otherAgencyViewConfig.ShowFinalizeButtonOnReinstatement Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show finalize button on reinstatement has been set to " & Me.ShowFinalizeButtonOnReinstatement, "ShowFinalizeButtonOnReinstatement", Me.ShowFinalizeButtonOnReinstatement, 20, Nothing, 0)
        End If

        If Me.SkipFinalizeConfirmationMessage <> otherAgencyViewConfig.SkipFinalizeConfirmationMessage Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "skip finalize confirmation message has been set to " & Me.SkipFinalizeConfirmationMessage, "SkipFinalizeConfirmationMessage", Me.SkipFinalizeConfirmationMessage, 21, Nothing, 0)
        End If

        If Me.ShowAcceptRenewalOffer <> otherAgencyViewConfig.ShowAcceptRenewalOffer Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show accept renewal offer has been set to " & Me.ShowAcceptRenewalOffer, "ShowAcceptRenewalOffer", Me.ShowAcceptRenewalOffer, 22, Nothing, 0)
        End If

        If Me.ShowDeleteQuoteButton <> otherAgencyViewConfig.ShowDeleteQuoteButton Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show delete quote button has been set to " & Me.ShowDeleteQuoteButton, "ShowDeleteQuoteButton", Me.ShowDeleteQuoteButton, 23, Nothing, 0)
        End If

        If Me.AlwaysShowSubmitButton <> otherAgencyViewConfig.AlwaysShowSubmitButton Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show submit button has been set to " & Me.AlwaysShowSubmitButton, "AlwaysShowSubmitButton", Me.AlwaysShowSubmitButton, 24, Nothing, 0)
        End If

        If Me.ShowTransactionDates <> otherAgencyViewConfig.ShowTransactionDates Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show transaction dates has been set to " & Me.ShowTransactionDates, "ShowTransactionDates", Me.ShowTransactionDates, 25, Nothing, 0)
        End If

        If Me.ShowDocumentLibraryOnQuoteButton <> otherAgencyViewConfig.ShowDocumentLibraryOnQuoteButton Then
            ' This check and the next pass 0 instead of continuing the numbering, the same number
            ' the header and footer marker entries use.
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show document library button has been set to " & Me.ShowDocumentLibraryOnQuoteButton, "ShowDocumentLibraryOnQuoteButton", Me.ShowDocumentLibraryOnQuoteButton, 0, Nothing, 0)
        End If

        If Me.ShowFinalizeButtonOnError <> otherAgencyViewConfig.ShowFinalizeButtonOnError Then
            Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "show finalize button on error has been set to " & Me.ShowFinalizeButtonOnError, "ShowFinalizeButtonOnError", Me.ShowFinalizeButtonOnError, 0, Nothing, 0)
        End If

        ' Header
        If Not Me.AgencyViewTopConfig Is Nothing Then
            Dim headerChanges As List(Of ComponentChanges) = Me.AgencyViewTopConfig.Compare(otherAgencyViewConfig.AgencyViewTopConfig)
            ' When the nested list is empty, nothing is added for this side, not even the marker.
            If headerChanges.SafeCount() > 0 Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "Agency view top config changes:", "Header", "Changed", 0, Nothing, 0)

                ' AddRange appends the nested entries after the marker without altering their
                ' keys, values or numbers.
                componentChanges.AddRange(headerChanges)
            End If
        End If

        ' Footer
        If Not Me.AgencyViewBottomConfig Is Nothing Then
            Dim footerChanges As List(Of ComponentChanges) = Me.AgencyViewBottomConfig.Compare(otherAgencyViewConfig.AgencyViewBottomConfig)
            If footerChanges.SafeCount > 0 Then
                Ralrolor.RuleEngine.Common.Common.AddComponentChangesToList(componentChanges, "Agency view bottom config changes:", "Header", "Changed", 0, Nothing, 0)

                componentChanges.AddRange(footerChanges)
            End If
        End If

        ' Entries follow the order of the checks above, then the top group, then the bottom group.
        ' An empty list means none of the checked settings or nested configs differ.
        Return componentChanges
    End Function

    ''' <summary>
    ''' Returns True only when every listed backing field matches, the transaction types match, and
    ''' each nested config present on this instance reports itself equal to the other's. Fields are
    ''' read directly rather than through properties, and strings go through SafeValue before
    ''' comparison. other must not be Nothing. When this instance's top or bottom config is Nothing,
    ''' that side is not checked, so an instance without a bottom config can still be equal to one
    ''' that has one.
    ''' </summary>
    Public Overloads Function IsEqualTo(ByVal other As AgencyViewConfig) As Boolean
        Dim ret As Boolean = True

        ' The Not covers only the long AndAlso chain; the transaction types check sits outside it,
        ' joined by OrElse. The result turns False when any chained field differs or when the
        ' transaction types differ. AndAlso stops at the first mismatch, and OrElse skips the
        ' string check once the chain has already failed. Moving that check into the chain would
        ' require changing its <> to = to keep the same result.
        If (Not (Me.m_ShowCancelQuoteButton = other.m_ShowCancelQuoteButton AndAlso
            Me.m_ShowCancelReinstatementQuoteButton = other.m_ShowCancelReinstatementQuoteButton AndAlso
            Me.m_ShowQuoteSection = other.m_ShowQuoteSection AndAlso
            Me.m_ShowTransactionDates = other.m_ShowTransactionDates AndAlso
             Me.m_CancelQuoteButtonDeletesQuoteOnEndorsement = other.m_CancelQuoteButtonDeletesQuoteOnEndorsement AndAlso
             Me.m_CancelQuoteButtonDeletesQuoteOnAllWorkflows = other.m_CancelQuoteButtonDeletesQuoteOnAllWorkflows AndAlso
             Me.m_HideRouteToUnderwritingButtonOnQuote = other.m_HideRouteToUnderwritingButtonOnQuote AndAlso
             Me.m_HideRouteToUnderwritingButtonOnApp = other.m_HideRouteToUnderwritingButtonOnApp AndAlso
             Me.m_HideRouteToUnderwritingButtonOnAllClaims = other.m_HideRouteToUnderwritingButtonOnAllClaims AndAlso
             Me.m_HideRouteToUnderwritingButtonOnAll = other.m_HideRouteToUnderwritingButtonOnAll AndAlso
             Me.m_ShowSaveExitButton = other.m_ShowSaveExitButton AndAlso
             Me.m_ShowSaveExitClaimButton = other.m_ShowSaveExitClaimButton AndAlso
             Me.m_ShowQuoteNumberOnEndorsement = other.m_ShowQuoteNumberOnEndorsement AndAlso
             Me.m_DisplayRouteToUnderwritingCancelButton = other.m_DisplayRouteToUnderwritingCancelButton AndAlso
             Me.m_DisplayWarningOnRouteCustomText.SafeValue = other.m_DisplayWarningOnRouteCustomText.SafeValue AndAlso
             Me.m_CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement = other.m_CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement AndAlso
             Me.m_ShowFinalizeButtonOnReinstatement = other.m_ShowFinalizeButtonOnReinstatement AndAlso
             Me.m_SkipFinalizeConfirmationMessage = other.m_SkipFinalizeConfirmationMessage AndAlso
             Me.m_PolicyBridgingTabStripIndex = other.m_PolicyBridgingTabStripIndex AndAlso
             Me.m_ShowNewQuoteButtonInTreeView = other.m_ShowNewQuoteButtonInTreeView AndAlso
             Me.m_HideNavBarOnPendingReinstatement = other.m_HideNavBarOnPendingReinstatement AndAlso
             Me.m_ShowAcceptRenewalOffer = other.m_ShowAcceptRenewalOffer AndAlso
             Me.m_ShowPromoteAndIssueButton = other.m_ShowPromoteAndIssueButton AndAlso
             Me.m_ShowDeleteQuoteButton = other.m_ShowDeleteQuoteButton AndAlso
             Me.m_AlwaysShowSubmitButton = other.m_AlwaysShowSubmitButton AndAlso
             Me.m_HeaderControl.SafeValue = other.m_HeaderControl.SafeValue AndAlso
             Me.m_ShowFinalizeButtonOnError = other.m_ShowFinalizeButtonOnError AndAlso
             Me.m_TabHeaderControl.SafeValue = other.m_TabHeaderControl.SafeValue) OrElse Me.m_TransactionTreeviewTransactionTypes.SafeValue <> other.m_TransactionTreeviewTransactionTypes.SafeValue) Then
            ret = False
        End If

        ' The nested checks run only while ret is still True, bottom first and then top, so the
        ' top config is never compared once the bottom differs.
        If ret Then
            If Me.AgencyViewBottomConfig IsNot Nothing Then
                ' other.AgencyViewBottomConfig is passed even when it is Nothing; the outcome then
                ' rests on AgencyViewTopBottomConfig.IsEqualTo.
                ret = Me.AgencyViewBottomConfig.IsEqualTo(other.AgencyViewBottomConfig)
            End If
        End If
        If ret Then
            If Me.AgencyViewTopConfig IsNot Nothing Then
                ret = Me.AgencyViewTopConfig.IsEqualTo(other.AgencyViewTopConfig)
            End If
        End If

        Return ret
    End Function

    ''' <summary>
    ''' Builds an element named AgencyViewConfig. Without fromComposer the element is returned with
    ''' no attributes and no child elements. With fromComposer, each listed setting is offered to
    ''' AddAttributeIfPropertyIsNotDefault through a selector lambda, and the results collect in one
    ''' WebAttributeDictionary. The dictionary is applied to the root in a single AddAttributes
    ''' call, after which the nested top and bottom configs may be appended as child elements.
    ''' </summary>
    Public Function ToXElement(Optional ByVal fromComposer As Boolean = False) As XElement
        Dim root As XElement = New XElement("AgencyViewConfig")

        If fromComposer Then
            ' A single dictionary is shared by all the calls below, so every accepted setting is
            ' collected before the root receives any attributes.
            Dim attributeDictionary As WebAttributeDictionary = New WebAttributeDictionary()

            ' Each call names one property through a lambda so the helper can both read its value
            ' and identify it. The second type argument matches the property's type, which is
            ' Boolean, String or Integer as written.
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.AlwaysShowSubmitButton, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowCancelQuoteButton, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowCancelReinstatementQuoteButton, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowQuoteSection, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowTransactionDates, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.CancelQuoteButtonDeletesQuoteOnEndorsement, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.CancelQuoteButtonDeletesQuoteOnAllWorkflows, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.HideRouteToUnderwritingButtonOnQuote, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.HideRouteToUnderwritingButtonOnApp, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.HideRouteToUnderwritingButtonOnAllClaims, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.HideRouteToUnderwritingButtonOnAll, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowSaveExitButton, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowSaveExitClaimButton, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowQuoteNumberOnEndorsement, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.DisplayRouteToUnderwritingCancelButton, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, String)(Me, Function(x) x.DisplayWarningOnRouteCustomText, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.CancelReinstatementQuoteButtonDeletesQuoteOnReinstatement, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowFinalizeButtonOnReinstatement, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowFinalizeButtonOnError, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.SkipFinalizeConfirmationMessage, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Integer)(Me, Function(x) x.PolicyBridgingTabStripIndex, attributeDictionary)
            ' For Nothing or an empty string the helper is not called at all, so blank transaction
            ' types are never written. Whitespace-only text still reaches the helper.
            If Not String.IsNullOrEmpty(Me.TransactionTreeviewTransactionTypes) Then
                _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, String)(Me, Function(x) x.TransactionTreeviewTransactionTypes, attributeDictionary)
            End If
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowNewQuoteButtonInTreeView, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.HideNavBarOnPendingReinstatement, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowAcceptRenewalOffer, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowPromoteAndIssueButton, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowDeleteQuoteButton, attributeDictionary)
            ' HeaderControl and TabHeaderControl are offered even when Nothing, since they have no
            ' IsNullOrEmpty guard like the transaction types.
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, String)(Me, Function(x) x.HeaderControl, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, String)(Me, Function(x) x.TabHeaderControl, attributeDictionary)
            _Shared.AddAttributeIfPropertyIsNotDefault(Of AgencyViewConfig, Boolean)(Me, Function(x) x.ShowDocumentLibraryOnQuoteButton, attributeDictionary)
            root.AddAttributes(attributeDictionary, Nothing)

            ' Each nested config is written under its own element name and added only when the
            ' generated element carries at least one attribute. An element that had child elements
            ' but no attributes of its own would be dropped.
            If Not Me.AgencyViewTopConfig Is Nothing Then
                Dim headerElement As XElement = Me.AgencyViewTopConfig.ToXElement("AgencyViewTopConfig", fromComposer)
                If headerElement.Attributes.SafeCount() > 0 Then
                    root.Add(headerElement)
                End If
            End If
            If Not Me.AgencyViewBottomConfig Is Nothing Then
                Dim footerElement As XElement = Me.AgencyViewBottomConfig.ToXElement("AgencyViewBottomConfig", fromComposer)
                If footerElement.Attributes.SafeCount() > 0 Then
                    root.Add(Me.AgencyViewBottomConfig.ToXElement("AgencyViewBottomConfig", fromComposer))
                End If
            End If
        End If

        ' root is returned even when the dictionary stayed empty and no child element was added.
        Return root
    End Function

    ''' <summary>
    ''' Returns the string form of ToXElement with the same flag; with the default False this is an
    ''' empty AgencyViewConfig element.
    ''' </summary>
    Public Function ToXml(Optional ByVal fromComposer As Boolean = False) As String
        Return ToXElement(fromComposer).ToString()
    End Function

    ''' <summary>
    ''' Runs before the object is written. Empty or whitespace-only transaction types become Nothing
    ''' so that EmitDefaultValue:=False leaves the member out. For example, a value of three spaces
    ''' is written as an absent member.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' IsNullOrWhiteSpace also matches Nothing, which simply stays Nothing.
        If String.IsNullOrWhiteSpace(Me.m_TransactionTreeviewTransactionTypes) Then Me.m_TransactionTreeviewTransactionTypes = Nothing
    End Sub

    ''' <summary>
    ''' Runs after writing and puts an empty string back where the earlier step left Nothing, so the
    ''' live object does not keep Nothing after serialization. A value of three spaces before
    ''' serializing is "" afterwards; the original whitespace is not restored.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If Me.m_TransactionTreeviewTransactionTypes Is Nothing Then Me.m_TransactionTreeviewTransactionTypes = String.Empty
    End Sub

    ''' <summary>
    ''' Runs after reading. A stream without the member leaves the field Nothing, because the
    ''' data-contract serializer runs no initializer. This step turns that into an empty string, so
    ''' readers of the property see "" whether or not the member was written.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If Me.m_TransactionTreeviewTransactionTypes Is Nothing Then Me.m_TransactionTreeviewTransactionTypes = String.Empty
    End Sub

#End Region

#End Region
End Class
End Namespace
