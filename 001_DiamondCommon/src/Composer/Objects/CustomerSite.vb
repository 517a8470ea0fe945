' Extends the web Site with version-control data held in one VersionControl instance, to which
' every IVersionControl property forwards, plus four change flags loaded from the row. Building
' from a DataRow fills the VersionControl first, then runs FillFromDataRow. That method copies
' whichever site columns exist onto the inherited Site properties, the flags and the version
' record. The ComponentId setter keeps SiteId equal to the version component id, and SiteNum reads
' back CheckInNum. The KnownType attribute lists VersionControl as a type the data contract
' serializer should accept.
Imports System.Runtime.Serialization
Imports Diamond.Common.Composer.Interfaces
Imports Diamond.Common.Objects.Web

Namespace Composer.Objects

    <KnownType(GetType(VersionControl))>
    Public Class CustomerSite : Inherits Site : Implements IVersionControl

#Region "Contructors"

        ''' <summary>
        ''' Order matters here. FillFromDataRow writes ComponentId, CheckInNum and ChangedByUsersId
        ''' into the same VersionControl after that object has read the row, so site_id, site_num
        ''' and added_by_users_id take precedence when present.
        ''' </summary>
        Public Sub New(row As DataRow)
            Me.VersionInformation.FillFromDataRow(row)
            Me.FillFromDataRow(row)
        End Sub
        ''' <summary>
        ''' Leaves every property at its default. The VersionControl is created on first access.
        ''' </summary>
        Public Sub New()
        End Sub

#End Region

#Region "Container fields"

        ''' <summary>
        ''' Indicates the past state of the dirty flag before the CustomerSite got committed to the database.
        ''' </summary>
        ''' <remarks>Legacy</remarks>
        <DataMember(Name:="HasMenuChanged", EmitDefaultValue:=False)>
        Private m_HasMenuChanged As Boolean

        ''' <summary>
        ''' Indicates the past state of the dirty flag before the CustomerSite got committed to the database.
        ''' </summary>
        ''' <remarks>Legacy</remarks>
        <DataMember(Name:="HasMenuItemChanged", EmitDefaultValue:=False)>
        Private m_HasMenuItemChanged As Boolean

        ''' <summary>
        ''' Indicates the past state of the dirty flag before the CustomerSite got committed to the database.
        ''' </summary>
        ''' <remarks>Legacy</remarks>
        <DataMember(Name:="HasThemeChanged", EmitDefaultValue:=False)>
        Private m_HasThemeChanged As Boolean

        ''' <summary>
        ''' Indicates the past state of the dirty flag before the CustomerSite got committed to the database.
        ''' </summary>
        ''' <remarks>Legacy</remarks>
        <DataMember(Name:="HasLoginControlChanged", EmitDefaultValue:=False)>
        Private m_HasLoginControlChanged As Boolean

        ''' <summary>
        ''' The only store for the IVersionControl values. It is accessed through the
        ''' VersionInformation getter and omitted from output while Nothing because EmitDefaultValue
        ''' is False.
        ''' </summary>
        <DataMember(Name:="VersionInformation", EmitDefaultValue:=False)>
        Private m_VersionInformation As VersionControl
#End Region

#Region "Properties"

        ''' <summary>
        ''' The four flags are plain fields on this class, set through SetFieldValue and filled from
        ''' the *_changed columns. They are separate from the version record's HasChanged.
        ''' </summary>
        Public Property HasMenuChanged As Boolean
            Get
                Return m_HasMenuChanged
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasMenuChanged, value, "HasMenuChanged", True)
            End Set
        End Property

        ''' <summary>
        ''' Loaded from the menuitems_changed column, the same column that CustomerMenu maps to
        ''' MenuItemsChanged.
        ''' </summary>
        Public Property HasMenuItemChanged As Boolean
            Get
                Return Me.m_HasMenuItemChanged
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasMenuItemChanged, value, "HasMenuItemChanged", True)
            End Set
        End Property

        Public Property HasThemeChanged As Boolean
            Get
                Return Me.m_HasThemeChanged
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasThemeChanged, value, "HasThemeChanged", True)
            End Set
        End Property

        Public Property HasLoginControlChanged As Boolean
            Get
                Return Me.m_HasLoginControlChanged
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_HasLoginControlChanged, value, "HasLoginControlChanged", True)
            End Set
        End Property

        ''' <remarks>Legacy</remarks>
        Public ReadOnly Property SiteNum As Integer
            Get
                ' An alias of CheckInNum with no setter. For example, after site_num 5 is loaded,
                ' both read 5.
                Return VersionInformation.CheckInNum
            End Get
        End Property

#End Region

#Region "IVersionControl Properties"

        ''' <summary>
        ''' Each property here forwards to VersionInformation, so the first read or write on a new
        ''' object creates the VersionControl.
        ''' </summary>
        Property CheckInNum As Integer Implements IVersionControl.CheckInNum
            Get
                Return VersionInformation.CheckInNum
            End Get
            Set(value As Integer)
                VersionInformation.CheckInNum = value
            End Set
        End Property
        Property ComponentId As Integer Implements IVersionControl.ComponentId
            Get
                Return VersionInformation.ComponentId
            End Get
            Set(value As Integer)
                ' SiteId is set before the version id, and both hold the same value afterwards; a
                ' site_id of 9 in the row, for example, makes both 9.
                Me.SiteId = value
                VersionInformation.ComponentId = value
            End Set
        End Property
        ''' <summary>
        ''' Short, as the interface declares, so ids above 32767 do not fit.
        ''' </summary>
        Property CustomerId As Short Implements IVersionControl.CustomerId
            Get
                Return VersionInformation.CustomerId
            End Get
            Set(value As Short)
                VersionInformation.CustomerId = value
            End Set
        End Property
        Property TargetProductTypeVersionCode As String Implements IVersionControl.TargetProductTypeVersionCode
            Get
                Return VersionInformation.TargetProductTypeVersionCode
            End Get
            Set(value As String)
                VersionInformation.TargetProductTypeVersionCode = value
            End Set
        End Property
        Property TargetProductTypeVersionDescription As String Implements IVersionControl.TargetProductTypeVersionDescription
            Get
                Return VersionInformation.TargetProductTypeVersionDescription
            End Get
            Set(value As String)
                VersionInformation.TargetProductTypeVersionDescription = value
            End Set
        End Property
        Property TargetProductTypeVersionId As Integer Implements IVersionControl.TargetProductTypeVersionId
            Get
                Return VersionInformation.TargetProductTypeVersionId
            End Get
            Set(value As Integer)
                VersionInformation.TargetProductTypeVersionId = value
            End Set
        End Property
        Property ChangedByUser As String Implements IVersionControl.ChangedByUser
            Get
                Return VersionInformation.ChangedByUser
            End Get
            Set(value As String)
                VersionInformation.ChangedByUser = value
            End Set
        End Property
        Property ChangedByUsersId As Integer Implements IVersionControl.ChangedByUsersId
            Get
                Return VersionInformation.ChangedByUsersId
            End Get
            Set(value As Integer)
                VersionInformation.ChangedByUsersId = value
            End Set
        End Property
        Property LastModifiedDate As Date Implements IVersionControl.LastModifiedDate
            Get
                Return VersionInformation.LastModifiedDate
            End Get
            Set(value As Date)
                VersionInformation.LastModifiedDate = value
            End Set
        End Property
        Property CheckedOutUser As String Implements IVersionControl.CheckedOutUser
            Get
                Return VersionInformation.CheckedOutUser
            End Get
            Set(value As String)
                VersionInformation.CheckedOutUser = value
            End Set
        End Property
        Property CheckedOutUsersId As Integer Implements IVersionControl.CheckedOutUsersId
            Get
                Return VersionInformation.CheckedOutUsersId
            End Get
            Set(value As Integer)
                VersionInformation.CheckedOutUsersId = value
            End Set
        End Property
        Property WorkspaceId As Integer Implements IVersionControl.WorkspaceId
            Get
                Return VersionInformation.WorkspaceId
            End Get
            Set(value As Integer)
                VersionInformation.WorkspaceId = value
            End Set
        End Property

        ''' <summary>
        ''' Not an IVersionControl member. It forwards to the version record's own HasChanged, which
        ''' is distinct from the four flags above.
        ''' </summary>
        Property HasChanged As Boolean
            Get
                Return VersionInformation.HasChanged
            End Get
            Set(value As Boolean)
                VersionInformation.HasChanged = value
            End Set
        End Property

        ''' <summary>
        ''' Private, but as the IVersionControl.VersionInformation implementation it is returned to
        ''' callers that use the interface. When the field is Nothing, a new VersionControl is
        ''' installed through SetFieldValue before the getter returns.
        ''' </summary>
        Private ReadOnly Property VersionInformation As VersionControl Implements IVersionControl.VersionInformation
            Get
                If m_VersionInformation Is Nothing Then SetFieldValue(Of VersionControl)(m_VersionInformation, New VersionControl, "VersionInformation", True)
                Return m_VersionInformation
            End Get
        End Property
#End Region

#Region "Methods"

        Public Sub FillFromDataRow(row As System.Data.DataRow) Implements IVersionControl.FillFromDataRow
            With row
                ' Every mapping checks Columns.Contains first, so a query that returns only some
                ' of these columns is accepted and the remaining properties stay unchanged.
                ' site_id passes through ComponentId and so also sets SiteId.
                If .Table.Columns.Contains("site_id") Then Me.ComponentId = .Field(Of Int32)("site_id")
                ' site_num becomes the check-in number, which SiteNum also returns.
                If .Table.Columns.Contains("site_num") Then Me.CheckInNum = .Field(Of Int32)("site_num")
                If .Table.Columns.Contains("theme_id") Then Me.ThemeId = .Field(Of Int32)("theme_id")
                If .Table.Columns.Contains("menu_id") Then Me.MenuId = .Field(Of Int32)("menu_id")
                If .Table.Columns.Contains("site_name") Then Me.Name = .Field(Of String)("site_name")
                ' Boolean columns are unboxed by Field, so a DBNull in any of them throws
                ' InvalidCastException. String columns such as web_page_title yield Nothing
                ' instead.
                If .Table.Columns.Contains("disable_auto_login") Then Me.DisableAutomaticLogin = .Field(Of Boolean)("disable_auto_login")
                If .Table.Columns.Contains("disabled") Then Me.Disabled = .Field(Of Boolean)("disabled")
                If .Table.Columns.Contains("web_page_title") Then Me.WebPageTitle = .Field(Of String)("web_page_title")
                If .Table.Columns.Contains("show_contact_us") Then Me.ShowContactUs = .Field(Of Boolean)("show_contact_us")
                ' Column names differ from property names in several places, such as css_file_name
                ' to CSS and home_page_configuration_name to HomePageConfigName, so keep both
                ' sides in step when renaming.
                If .Table.Columns.Contains("css_file_name") Then Me.CSS = .Field(Of String)("css_file_name")
                If .Table.Columns.Contains("home_page_title") Then Me.HomePageTitle = .Field(Of String)("home_page_title")
                If .Table.Columns.Contains("home_page_assembly") Then Me.HomePageAssembly = .Field(Of String)("home_page_assembly")
                If .Table.Columns.Contains("home_page_configuration_name") Then Me.HomePageConfigName = .Field(Of String)("home_page_configuration_name")
                If .Table.Columns.Contains("company_id") Then Me.CompanyId = .Field(Of Int32)("company_id")
                If .Table.Columns.Contains("use_legacy_master_page") Then Me.UseLegacyMasterPage = .Field(Of Boolean)("use_legacy_master_page")
                ' Field unboxes the stored value into Common.Enums.Web.RouteType without converting. The
                ' column type must therefore match the enum's underlying type, otherwise it
                ' throws. A number with no named member still loads.
                If .Table.Columns.Contains("sitetype_id") Then Me.SiteTypeId = .Field(Of Common.Enums.Web.RouteType)("sitetype_id")
                ' session_timeout is taken as a raw Int32, with no range check or unit conversion
                ' here.
                If .Table.Columns.Contains("session_timeout") Then Me.SessionTimeout = .Field(Of Int32)("session_timeout")
                If .Table.Columns.Contains("show_additional_transaction_info") Then Me.ShowAdditionalTransactionInfo = .Field(Of Boolean)("show_additional_transaction_info")
                If .Table.Columns.Contains("additional_transaction_info_label_text") Then Me.AdditionalTransactionInfoLabelText = .Field(Of String)("additional_transaction_info_label_text")
                If .Table.Columns.Contains("display_text_in_upper_case") Then Me.DisplayTextInUpperCase = .Field(Of Boolean)("display_text_in_upper_case")
                If .Table.Columns.Contains("show_quick_policy_lookup") Then Me.ShowQuickPolicyLookup = .Field(Of Boolean)("show_quick_policy_lookup")
                ' Writes ChangedByUsersId into the version record after VersionControl has already
                ' read the row, so this value is the one kept.
                If .Table.Columns.Contains("added_by_users_id") Then Me.ChangedByUsersId = .Field(Of Int32)("added_by_users_id")
                ' The four *_changed columns load the legacy flags through their setters, so each
                ' assignment passes through SetFieldValue.
                If .Table.Columns.Contains("logincontrol_changed") Then Me.HasLoginControlChanged = .Field(Of Boolean)("logincontrol_changed")
                If .Table.Columns.Contains("menu_changed") Then Me.HasMenuChanged = .Field(Of Boolean)("menu_changed")
                If .Table.Columns.Contains("theme_changed") Then Me.HasThemeChanged = .Field(Of Boolean)("theme_changed")
                ' The column menuitems_changed maps to HasMenuItemChanged, with a singular name.
                If .Table.Columns.Contains("menuitems_changed") Then Me.HasMenuItemChanged = .Field(Of Boolean)("menuitems_changed")
                ' statuscode_id is unboxed as Int32, so a DBNull here throws before the method
                ' returns. When any mapping throws, the properties assigned before it keep their
                ' new values.
                If .Table.Columns.Contains("statuscode_id") Then Me.StatusCodeId = .Field(Of Int32)("statuscode_id")
            End With
        End Sub

#End Region
    End Class

End Namespace
