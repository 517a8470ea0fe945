' Holds the settings of one web site as a data-contract object. Each value lives in a protected
' field and is exposed through a property, and most setters pass through the inherited
' SetFieldValue. The site also carries a Menu, a Theme and a LoginObject, and the Theme and
' LoginObject getters create empty instances on first read. Compare builds one readable sentence
' naming which of a fixed set of settings differ in another Site, and returns an empty string when
' none do. Three serialization callbacks run around each data-contract write or read: blank
' strings are nulled before writing so they are left out, then restored to empty strings after
' writing and after reading.
Option Strict On
Option Explicit On
Option Infer Off

Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Web

Namespace Objects.Web

    ''' <summary>
    ''' The KnownType list lets the data contract serializer accept these concrete types, including
    ''' the Composer customer variants, wherever a Menu, Theme or LoginControl value appears in the
    ''' serialized graph; a new subtype sent in those members must be added here as well.
    ''' </summary>
    <Serializable(), _
    DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <KnownType(GetType(Menu))> _
    <KnownType(GetType(Diamond.Common.Composer.Objects.CustomerMenu))> _
    <KnownType(GetType(Diamond.Common.Objects.Web.Theme.Theme))> _
    <KnownType(GetType(Diamond.Common.Objects.Web.LoginControl.LoginControl))> _
    <KnownType(GetType(Diamond.Common.Composer.Objects.CustomerTheme))> _
    Public Class Site
        Inherits Diamond.Common.Objects.InsObject

#Region "Member Variables"

        ''' <summary>
        ''' Every member uses EmitDefaultValue False, so a value equal to its type default (0, False
        ''' or Nothing) is not written to the message, and the receiver ends up with that same
        ''' default. DataField carries a snake_case name beside each scalar member; Menu,
        ''' LoginObject and Theme have none.
        ''' </summary>
        <DataField("site_id")> _
        <DataMember(Name:="SiteId", EmitDefaultValue:=False)> _
        Protected m_SiteId As Integer

        <DataField("site_name")> _
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_Name As String

        <DataField("disable_auto_login")> _
        <DataMember(Name:="DisableAutomaticLogin", EmitDefaultValue:=False)> _
        Protected m_DisableAutomaticLogin As Boolean

        <DataField("disabled")> _
        <DataMember(Name:="Disabled", EmitDefaultValue:=False)> _
        Protected m_Disabled As Boolean

        <DataField("web_page_title")> _
        <DataMember(Name:="WebPageTitle", EmitDefaultValue:=False)> _
        Protected m_WebPageTitle As String

        <DataField("show_contact_us")> _
        <DataMember(Name:="ShowContactUs", EmitDefaultValue:=False)> _
        Protected m_ShowContactUs As Boolean

        <DataField("css_file_name")> _
        <DataMember(Name:="CSS", EmitDefaultValue:=False)> _
        Protected m_CSS As String

        <DataField("home_page_title")> _
        <DataMember(Name:="HomePageTitle", EmitDefaultValue:=False)> _
        Protected m_HomePageTitle As String

        <DataField("home_page_assembly")> _
        <DataMember(Name:="HomePageAssembly", EmitDefaultValue:=False)> _
        Protected m_HomePageAssembly As String

        <DataField("home_page_configuration_name")> _
        <DataMember(Name:="HomePageConfigName", EmitDefaultValue:=False)> _
        Protected m_HomePageConfigName As String

        <DataField("company_id")> _
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer

        <DataField("use_legacy_master_page")> _
        <DataMember(Name:="UseLegacyMasterPage", EmitDefaultValue:=False)> _
        Protected m_UseLegacyMasterPage As Boolean

        ''' <summary>
        ''' Stored as the RouteType enum, so its zero member is never written to the message and
        ''' arrives as zero on the other side.
        ''' </summary>
        <DataField("sitetype_id")> _
        <DataMember(Name:="SiteTypeId", EmitDefaultValue:=False)> _
        Protected m_SiteTypeId As RouteType

        <DataField("menu_id")> _
        <DataMember(Name:="MenuId", EmitDefaultValue:=False)> _
        Protected m_MenuId As Integer

        ''' <summary>
        ''' Menu and Theme travel as nested objects beside their MenuId and ThemeId numbers; nothing
        ''' in this class keeps an id and its object in step.
        ''' </summary>
        <DataMember(Name:="Menu", EmitDefaultValue:=False)> _
        Protected m_Menu As Menu

        ''' <summary>
        ''' An auto-property rather than a field, so the DataMember attribute makes the serializer
        ''' read and write it through its accessors, and it has no DataField name.
        ''' </summary>
        <DataMember(Name:="LoginObject", EmitDefaultValue:=False)> _
        Protected Property m_LoginObject As LoginControl.LoginControl

        <DataMember(Name:="Theme", EmitDefaultValue:=False)> _
        Protected m_Theme As Theme.Theme

        <DataField("theme_id")> _
        <DataMember(Name:="ThemeId", EmitDefaultValue:=False)> _
        Protected m_ThemeId As Integer

        <DataField("statuscode_id")> _
        <DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
        Protected m_StatusCodeId As Integer

        <DataField("display_text_in_upper_case")> _
        <DataMember(Name:="DisplayTextInUpperCase", EmitDefaultValue:=False)> _
        Protected m_DisplayTextInUpperCase As Boolean

        <DataField("show_quick_policy_lookup")> _
        <DataMember(Name:="ShowQuickPolicyLookup", EmitDefaultValue:=False)> _
        Protected m_ShowQuickPolicyLookup As Boolean

        <DataField("show_additional_transaction_info")> _
        <DataMember(Name:="ShowAdditionalTransactionInfo", EmitDefaultValue:=False)> _
        Protected m_ShowAdditionalTransactionInfo As Boolean

        <DataField("additional_transaction_info_label_text")> _
        <DataMember(Name:="AdditionalTransactionInfoLabelText", EmitDefaultValue:=False)> _
        Protected m_AdditionalTransactionInfoLabelText As String

        <DataField("session_timeout")> _
        <DataMember(Name:="SessionTimeout", EmitDefaultValue:=False)> _
        Protected m_SessionTimeout As Integer

#End Region

        ''' <summary>
        ''' ShowContactUs defaults to True for sites built in code. The data contract serializer
        ''' does not run this constructor, but a True value is always written (only False is
        ''' omitted), and an omitted False deserializes as the field's default False, so the flag
        ''' round-trips either way.
        ''' </summary>
        Public Sub New()
            ShowContactUs = True
        End Sub

#Region "Properties"

        ''' <summary>
        ''' Getters return the field as is, with no defaulting. Setters hand the field, the new
        ''' value and the property name to SetFieldValue with True as the last argument; new
        ''' properties should follow the same call.
        ''' </summary>
        Public Property SiteId() As Integer
            Get
                Return m_SiteId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SiteId, value, "SiteId", True)
            End Set
        End Property

        Public Property Name() As String
            Get
                Return m_Name
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Name, value, "Name", True)
            End Set
        End Property

        Public Property DisableAutomaticLogin() As Boolean
            Get
                Return m_DisableAutomaticLogin
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DisableAutomaticLogin, value, "DisableAutomaticLogin", True)
            End Set
        End Property

        Public Property Disabled() As Boolean
            Get
                Return m_Disabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Disabled, value, "Disabled", True)
            End Set
        End Property

        Public Property WebPageTitle() As String
            Get
                Return m_WebPageTitle
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WebPageTitle, value, "WebPageTitle", True)
            End Set
        End Property

        Public Property ShowContactUs() As Boolean
            Get
                Return m_ShowContactUs
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowContactUs, value, "ShowContactUs", True)
            End Set
        End Property

        Public Property CSS() As String
            Get
                Return m_CSS
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CSS, value, "CSS", True)
            End Set
        End Property

        Public Property HomePageTitle() As String
            Get
                Return m_HomePageTitle
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_HomePageTitle, value, "HomePageTitle", True)
            End Set
        End Property

        Public Property HomePageAssembly() As String
            Get
                Return m_HomePageAssembly
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_HomePageAssembly, value, "HomePageAssembly", True)
            End Set
        End Property

        Public Property HomePageConfigName() As String
            Get
                Return m_HomePageConfigName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_HomePageConfigName, value, "HomePageConfigName", True)
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId", True)
            End Set
        End Property

        Public Property UseLegacyMasterPage() As Boolean
            Get
                Return m_UseLegacyMasterPage
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UseLegacyMasterPage, value, "UseLegacyMasterPage", True)
            End Set
        End Property

        Public Property SiteTypeId() As RouteType
            Get
                Return m_SiteTypeId
            End Get
            Set(ByVal value As RouteType)
                SetFieldValue(m_SiteTypeId, value, "SiteTypeId", True)
            End Set
        End Property

        Public Property MenuId() As Integer
            Get
                Return m_MenuId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MenuId, value, "MenuId", True)
            End Set
        End Property

        Public Property Menu() As Menu
            Get
                Return m_Menu
            End Get
            Set(ByVal value As Menu)
                SetFieldValue(m_Menu, value, "Menu", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter never returns Nothing: the first read after construction, deserialization
        ''' without the member, or assignment of Nothing stores a fresh LoginControl. Unlike the
        ''' other setters, this one assigns the backing property directly rather than going through
        ''' SetFieldValue.
        ''' </summary>
        Public Property LoginObject() As Objects.Web.LoginControl.LoginControl
            Get
                If m_LoginObject Is Nothing Then m_LoginObject = New Web.LoginControl.LoginControl()
                Return m_LoginObject
            End Get
            Set(ByVal value As Objects.Web.LoginControl.LoginControl)
                m_LoginObject = value
            End Set
        End Property

        ''' <summary>
        ''' Like LoginObject, reading Theme creates and keeps an empty Theme when none is set.
        ''' Assigning a Theme here does not change ThemeId.
        ''' </summary>
        Public Property Theme() As Web.Theme.Theme
            Get
                If m_Theme Is Nothing Then m_Theme = New Web.Theme.Theme()
                Return m_Theme
            End Get
            Set(ByVal value As Web.Theme.Theme)
                SetFieldValue(m_Theme, value, "Theme", True)
            End Set
        End Property

        Public Property ThemeId() As Integer
            Get
                Return m_ThemeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ThemeId, value, "ThemeId", True)
            End Set
        End Property

        Public Property StatusCodeId() As Integer
            Get
                Return m_StatusCodeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_StatusCodeId, value, "StatusCodeId", True)
            End Set
        End Property

        Public Property DisplayTextInUpperCase() As Boolean
            Get
                Return m_DisplayTextInUpperCase
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_DisplayTextInUpperCase, value, "DisplayTextInUpperCase", True)
            End Set
        End Property

        Public Property ShowQuickPolicyLookup() As Boolean
            Get
                Return m_ShowQuickPolicyLookup
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowQuickPolicyLookup, value, "ShowQuickPolicyLookup", True)
            End Set
        End Property

        Public Property ShowAdditionalTransactionInfo() As Boolean
            Get
                Return m_ShowAdditionalTransactionInfo
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ShowAdditionalTransactionInfo, value, "ShowAdditionalTransactionInfo", True)
            End Set
        End Property

        Public Property AdditionalTransactionInfoLabelText() As String
            Get
                Return m_AdditionalTransactionInfoLabelText
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_AdditionalTransactionInfoLabelText, value, "AdditionalTransactionInfoLabelText", True)
            End Set
        End Property

        Public Property SessionTimeout() As Integer
            Get
                Return m_SessionTimeout
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_SessionTimeout, value, "SessionTimeout", True)
            End Set
        End Property

#End Region

#Region "Methods"

        ''' <summary>
        ''' Builds the change list with a header at index 0 and one entry per differing setting.
        ''' Each entry shows only the new value taken from newSite, so newSite must not be Nothing.
        ''' MenuId, Menu, ThemeId, Theme, LoginObject, StatusCodeId and DisplayTextInUpperCase are
        ''' not compared.
        ''' </summary>
        Public Function Compare(ByVal newSite As Site) As String
            Dim finalString As String = ""
            Dim changes As New List(Of String)
            ' The header uses this instance's Name, the old one, so a rename reads as "Changes to
            ' the Old Site: Name changed to New."
            changes.Add("Changes to the " + Me.Name + " Site: ")

            ' Enum.GetName returns Nothing for a value that has no RouteType member, and VB
            ' concatenation treats that as empty, so the entry then ends right after "Type changed
            ' to ".
            If newSite.SiteTypeId <> Me.SiteTypeId Then
                changes.Add("Type changed to " + [Enum].GetName(GetType(RouteType), newSite.SiteTypeId))
            End If
            If newSite.CompanyId <> Me.CompanyId Then
                changes.Add("CompanyId changed to " + newSite.CompanyId.ToString())
            End If
            ' VB's string <> treats Nothing and "" as equal, so a setting that is unset on one
            ' side and empty on the other is not reported as a change.
            If newSite.CSS <> Me.CSS Then
                changes.Add("CSS changed to " + newSite.CSS)
            End If
            If newSite.DisableAutomaticLogin <> Me.DisableAutomaticLogin Then
                changes.Add("DisableAutomaticLogin changed to " + newSite.DisableAutomaticLogin.ToString())
            End If
            If newSite.Disabled <> Me.Disabled Then
                changes.Add("Disabled changed to " + newSite.Disabled.ToString())
            End If
            If newSite.HomePageAssembly <> Me.HomePageAssembly Then
                changes.Add("HomePageAssembly changed to " + newSite.HomePageAssembly)
            End If
            If newSite.HomePageTitle <> Me.HomePageTitle Then
                changes.Add("HomePageTitle changed to " + newSite.HomePageTitle)
            End If
            If newSite.HomePageConfigName <> Me.HomePageConfigName Then
                changes.Add("HomePageConfigName changed to " + newSite.HomePageConfigName)
            End If
            If newSite.Name <> Me.Name Then
                changes.Add("Name changed to " + newSite.Name)
            End If
            If newSite.ShowContactUs <> Me.ShowContactUs Then
                changes.Add("ShowContactUs changed to " + newSite.ShowContactUs.ToString())
            End If
            If newSite.ShowQuickPolicyLookup <> Me.ShowQuickPolicyLookup Then
                changes.Add("ShowQuickPolicyLookup changed to " + newSite.ShowQuickPolicyLookup.ToString())
            End If
            If newSite.ShowAdditionalTransactionInfo <> Me.ShowAdditionalTransactionInfo Then
                changes.Add("ShowAdditionalTransactionInfo changed to " + newSite.ShowAdditionalTransactionInfo.ToString())
            End If
            If newSite.AdditionalTransactionInfoLabelText <> Me.AdditionalTransactionInfoLabelText Then
                changes.Add("AdditionalTransactionInfoLabelText changed to " + newSite.AdditionalTransactionInfoLabelText)
            End If
            If newSite.SessionTimeout <> Me.SessionTimeout Then
                changes.Add("SessionTimeout changed to " + newSite.SessionTimeout.ToString())
            End If
            If newSite.UseLegacyMasterPage <> Me.UseLegacyMasterPage Then
                changes.Add("UseLegacyMasterPage changed to " + newSite.UseLegacyMasterPage.ToString())
            End If
            If newSite.WebPageTitle <> Me.WebPageTitle Then
                changes.Add("WebPageTitle changed to " + newSite.WebPageTitle)
            End If

            ' With the header plus N entries, each entry before the last gets ", " and the last
            ' gets "and " plus a period. For example, three changes A, B and C give "Header: A, B,
            ' and C.". Index 0 is skipped so the header keeps its own trailing ": ".
            If changes.Count > 3 Then
                For index As Integer = 1 To changes.Count - 2
                    changes(index) = changes(index) + ", "
                Next
                changes(changes.Count - 1) = "and " + changes(changes.Count - 1) + "."
            ElseIf changes.Count = 3 Then
                ' Exactly two changes give "Header: A and B." with no comma; the leading space is
                ' needed because entry 1 was not given a trailing separator.
                changes(2) = " and " + changes(2) + "."
            ElseIf changes.Count = 2 Then
                ' A single change just gets the closing period: "Header: A.".
                changes(1) = changes(1) + "."
            End If

            ' When only the header is in the list, nothing was different and the method returns an
            ' empty string, so callers can test for "" to mean "no changes".
            If changes.Count > 1 Then
                For Each change As String In changes
                    finalString = finalString + change

                Next
            End If

            Return finalString

        End Function

#Region "Serialization Methods"

        ''' <summary>
        ''' Performs initial handling before serialization occurs.
        ''' </summary>
        ''' <remarks>
        ''' This method allows us to set things to null that should not be sent down the wire, to make the message smaller
        ''' </remarks>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Empty or whitespace-only strings become Nothing so that EmitDefaultValue False
            ' leaves them out of the message. A whitespace-only value such as "  " is therefore
            ' lost, and comes back as "" on both ends. m_css and m_CSS are the same field because
            ' VB identifiers are not case-sensitive.
            If String.IsNullOrWhiteSpace(m_Name) Then m_Name = Nothing
            If String.IsNullOrWhiteSpace(m_WebPageTitle) Then m_WebPageTitle = Nothing
            If String.IsNullOrWhiteSpace(m_CSS) Then m_css = Nothing
            If String.IsNullOrWhiteSpace(m_HomePageAssembly) Then m_HomePageAssembly = Nothing
            If String.IsNullOrWhiteSpace(m_HomePageTitle) Then m_HomePageTitle = Nothing
            If String.IsNullOrWhiteSpace(m_HomePageConfigName) Then m_HomePageConfigName = Nothing
            If String.IsNullOrWhiteSpace(m_AdditionalTransactionInfoLabelText) Then m_AdditionalTransactionInfoLabelText = Nothing
        End Sub

        ''' <summary>
        ''' Main serializer. Because we sometimes null out properties to keep the size of the message down, 
        ''' we need this to make sure our properties return default values if they were nulled out.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing so that this sender's own string fields read as "" rather than
            ' Nothing again; the list must match the one nulled in OnSerializingMethod.
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_WebPageTitle Is Nothing Then m_WebPageTitle = String.Empty
            If m_CSS Is Nothing Then m_css = String.Empty
            If m_HomePageAssembly Is Nothing Then m_HomePageAssembly = String.Empty
            If m_HomePageTitle Is Nothing Then m_HomePageTitle = String.Empty
            If m_HomePageConfigName Is Nothing Then m_HomePageConfigName = String.Empty
            If m_AdditionalTransactionInfoLabelText Is Nothing Then m_AdditionalTransactionInfoLabelText = String.Empty
        End Sub

        ''' <summary>
        ''' Main deserializer. Because we sometimes null out properties to keep the size of the message down, 
        ''' we need this to make sure our properties return default values if they were nulled out.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' On the receiving side, omitted strings arrive as Nothing because the serializer does
            ' not run field initializers or the constructor, so they are turned into "" here.
            If m_Name Is Nothing Then m_Name = String.Empty
            If m_WebPageTitle Is Nothing Then m_WebPageTitle = String.Empty
            If m_CSS Is Nothing Then m_css = String.Empty
            If m_HomePageAssembly Is Nothing Then m_HomePageAssembly = String.Empty
            If m_HomePageTitle Is Nothing Then m_HomePageTitle = String.Empty
            If m_HomePageConfigName Is Nothing Then m_HomePageConfigName = String.Empty
            If m_AdditionalTransactionInfoLabelText Is Nothing Then m_AdditionalTransactionInfoLabelText = String.Empty
        End Sub

#End Region

#End Region

    End Class

End Namespace
