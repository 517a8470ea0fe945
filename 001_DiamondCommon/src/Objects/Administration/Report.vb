' Represents a configurable report entry: display, folder and system names, the Enabled,
' ShowParams, ShowToolbar and UseAllLob flags, and a report-server type. It also owns three child
' collections, each declared with a LinkTable that names a link table and its key columns. These
' collections are exposed through a lazily built Children registry layered on the base class's
' registry. Setters go through SetFieldValue except for the server-type description. The
' serialization callbacks write the five string fields as Nothing when blank and keep them as
' String.Empty in memory.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Administration
''' <summary>
''' The data-contract name differs from the class name, so serialized data refers to this type by
''' that contract name. Changing the Name or Namespace breaks compatibility with data already
''' written under them.
''' </summary>
<Serializable, DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0", Name:="AdministrationReport")>
<DataTable("Connection_Company", "Report", "report_id", {"report_id"})>
<DataFieldMissing("pcadded_date", "added_date")>
Public Class Report
  Inherits InsObject

  <DataField("report_id"), DataMember(Name:="ReportId", EmitDefaultValue:=False)> Protected m_ReportId As Integer
  <DataField("parent_reportlevel_id"), DataMember(Name:="ParentReportLevelId", EmitDefaultValue:=False)> Protected m_ParentReportLevelId As Integer
  <DataField("report_display_name"), DataMember(Name:="ReportDisplayName", EmitDefaultValue:=False)> Protected m_ReportDisplayName As String = String.Empty
  <DataField("report_folder"), DataMember(Name:="ReportFolder", EmitDefaultValue:=False)> Protected m_ReportFolder As String = String.Empty
  <DataField("report_name"), DataMember(Name:="ReportName", EmitDefaultValue:=False)> Protected m_ReportName As String = String.Empty
  <DataField("system_report_name"), DataMember(Name:="SystemReportName", EmitDefaultValue:=False)> Protected m_SystemReportName As String = String.Empty
  <DataField("enabled"), DataMember(Name:="Enabled", EmitDefaultValue:=False)> Protected m_Enabled As Boolean
  <DataField("show_params"), DataMember(Name:="ShowParams", EmitDefaultValue:=False)> Protected m_ShowParams As Boolean
  <DataField("show_toolbar"), DataMember(Name:="ShowToolbar", EmitDefaultValue:=False)> Protected m_ShowToolbar As Boolean
  <DataField("usealllob"), DataMember(Name:="UseAllLob", EmitDefaultValue:=False)> Protected m_UseAllLob As Boolean
  <DataFieldAttribute("reportservertype_id"), DataMember(Name:="ReportServerTypeId", EmitDefaultValue:=False)> _
  Private m_ReportServerTypeId As Integer
  ''' <summary>
  ''' Unlike the other strings, this field has no initializer, so it is Nothing on a new instance
  ''' until it is set or a callback normalizes it.
  ''' </summary>
  <DataFieldAttribute("reportservertype_dscr", True), DataMember(Name:="ReportServerTypeDescription", EmitDefaultValue:=False)> _
  Private m_ReportServerTypeDescription As String

  Public Property ReportId As Integer
    Get
      Return m_ReportId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_ReportId, value, "ReportId", True)
    End Set
  End Property

  Public Property ParentReportLevelId As Integer
    Get
      Return m_ParentReportLevelId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_ParentReportLevelId, value, "ParentReportLevelId", True)
    End Set
  End Property

  Public Property ReportDisplayName As String
    Get
      Return m_ReportDisplayName
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReportDisplayName, value, "ReportDisplayName", True)
    End Set
  End Property

  Public Property ReportFolder As String
    Get
      Return m_ReportFolder
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReportFolder, value, "ReportFolder", True)
    End Set
  End Property

  Public Property ReportName As String
    Get
      Return m_ReportName
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_ReportName, value, "ReportName", True)
    End Set
  End Property

  Public Property SystemReportName As String
    Get
      Return m_SystemReportName
    End Get
    Set(ByVal value As String)
      SetFieldValue(m_SystemReportName, value, "SystemReportName", True)
    End Set
  End Property

  Public Property Enabled As Boolean
    Get
      Return m_Enabled
    End Get
    Set(ByVal value As Boolean)
      SetFieldValue(m_Enabled, value, "Enabled", True)
    End Set
  End Property

  Public Property ShowParams As Boolean
    Get
      Return m_ShowParams
    End Get
    Set(ByVal value As Boolean)
      SetFieldValue(m_ShowParams, value, "ShowParams", True)
    End Set
  End Property

  Public Property ShowToolbar As Boolean
    Get
      Return m_ShowToolbar
    End Get
    Set(ByVal value As Boolean)
      SetFieldValue(m_ShowToolbar, value, "ShowToolbar", True)
    End Set
  End Property

  Public Property UseAllLob As Boolean
    Get
      Return m_UseAllLob
    End Get
    Set(ByVal value As Boolean)
      SetFieldValue(m_UseAllLob, value, "UseAllLob", True)
    End Set
  End Property

  Public Property ReportServerTypeId As Integer
    Get
      Return m_ReportServerTypeId
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(m_ReportServerTypeId, value, "ReportServerTypeId", True)
    End Set
  End Property

  Public Property ReportServerTypeDescription As String
    Get
      Return m_ReportServerTypeDescription
    End Get
    Set
      ' This setter assigns the field directly instead of calling SetFieldValue, so whatever
      ' SetFieldValue does for the other properties does not happen for this one.
      m_ReportServerTypeDescription = Value
    End Set
  End Property

  ''' <summary>
  ''' The three collections are created with the object, so they start empty rather than Nothing.
  ''' Each LinkTable gives the link table, its two key columns and two further columns.
  ''' </summary>
  <LinkTable("ReportReportLevelLink", {"report_id", "reportlevel_id"}, {"pcadded_date", "last_modified_date"})>
  Public Property Levels As New InsCollection(Of ReportLevel)

  <LinkTable("ReportAuthorityConfigLink", {"report_id", "authority_id"}, {"pcadded_date", "last_modified_date"})>
  Public Property Authorities As New InsCollection(Of ReportAuthorityConfig)

  <LinkTable("ReportLobLink", {"report_id", "lob_id"}, {"pcadded_date", "last_modified_date"})>
  Public Property Versions As New InsCollection(Of ReportVersion)

  ''' <summary>
  ''' Marked NonSerialized, so a deserialized copy starts with this field as Nothing and rebuilds
  ''' the registry on its first Children access.
  ''' </summary>
  <NonSerialized()> Private m_Children As Children(Of Report)
  ''' <summary>
  ''' Builds the registry only once per instance. It wraps the base class's Children and adds one
  ''' entry per collection, each with a name, a getter and a setter, so code working through
  ''' Children can read or replace Levels, Authorities and Versions. Later calls return the same
  ''' object.
  ''' </summary>
  Public Overrides ReadOnly Property Children As Children
    Get
      If m_Children Is Nothing Then
        m_Children = New Children(Of Report)(MyBase.Children)
        m_Children.Add(Of InsCollection(Of ReportLevel))("Levels", Function(x) x.Levels, Sub(x, y) x.Levels = y)
        m_Children.Add(Of InsCollection(Of ReportAuthorityConfig))("Authorities", Function(x) x.Authorities, Sub(x, y) x.Authorities = y)
        m_Children.Add(Of InsCollection(Of ReportVersion))("Versions", Function(x) x.Versions, Sub(x, y) x.Versions = y)
      End If
      Return m_Children
    End Get
  End Property

  ''' <summary>
  ''' Before writing, the five string members that are null or whitespace are set to Nothing so
  ''' EmitDefaultValue:=False omits them. The Boolean and Integer members need no such step, because
  ''' False and 0 are already their default values.
  ''' </summary>
  <System.Runtime.Serialization.OnSerializing()>
  Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    If String.IsNullOrWhiteSpace(m_ReportDisplayName) Then m_ReportDisplayName = Nothing
    If String.IsNullOrWhiteSpace(m_ReportFolder) Then m_ReportFolder = Nothing
    If String.IsNullOrWhiteSpace(m_ReportName) Then m_ReportName = Nothing
    If String.IsNullOrWhiteSpace(m_SystemReportName) Then m_SystemReportName = Nothing
    If String.IsNullOrWhiteSpace(m_ReportServerTypeDescription) Then m_ReportServerTypeDescription = Nothing
  End Sub

  ''' <summary>
  ''' Restores String.Empty after writing. ReportServerTypeDescription, which starts as Nothing,
  ''' therefore comes out of its first serialization as String.Empty even if it was never set.
  ''' </summary>
  <System.Runtime.Serialization.OnSerialized()>
  Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_ReportDisplayName Is Nothing Then m_ReportDisplayName = String.Empty
    If m_ReportFolder Is Nothing Then m_ReportFolder = String.Empty
    If m_ReportName Is Nothing Then m_ReportName = String.Empty
    If m_SystemReportName Is Nothing Then m_SystemReportName = String.Empty
    If m_ReportServerTypeDescription Is Nothing Then m_ReportServerTypeDescription = String.Empty
  End Sub

  ''' <summary>
  ''' After reading, any string member that was omitted arrives as Nothing; for instance, a blank
  ''' ReportFolder does. Each such member is reset to String.Empty here.
  ''' </summary>
  <System.Runtime.Serialization.OnDeserialized()>
  Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    If m_ReportDisplayName Is Nothing Then m_ReportDisplayName = String.Empty
    If m_ReportFolder Is Nothing Then m_ReportFolder = String.Empty
    If m_ReportName Is Nothing Then m_ReportName = String.Empty
    If m_SystemReportName Is Nothing Then m_SystemReportName = String.Empty
    If m_ReportServerTypeDescription Is Nothing Then m_ReportServerTypeDescription = String.Empty
  End Sub

End Class
End Namespace
