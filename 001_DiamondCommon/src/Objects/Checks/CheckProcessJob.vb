' Holds the settings of one check processing job as a data object whose fields map to database
' columns through DataField and to a data contract through DataMember. Each public property reads
' its backing field directly and writes through the inherited SetFieldValue, passing the field,
' the new value and its property name. Three serialization callbacks keep the string fields
' non-null in memory while letting blank strings drop out of the serialized form. Blanks become
' Nothing just before writing, and Nothing becomes String.Empty again after writing and after
' reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Checks
  ''' <summary>
  ''' Serializable covers the runtime formatters and DataContract covers the contract serializer.
  ''' DataTable names the table and passes checkprocessjob_id as both of its last two arguments.
  ''' DataFieldMissing pairs two column names that have no field in this class.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "CheckProcessJob", "checkprocessjob_id", "checkprocessjob_id")>
  <DataFieldMissing("added_date", "pcadded_date")>
  Public Class CheckProcessJob
    Inherits InsObject

#Region "Member Variables"

    ''' <summary>
    ''' EmitDefaultValue:=False on this and every member below means a member holding its type's
    ''' default (Nothing, 0 or False) is left out of the serialized output. When read back, it keeps
    ''' that default.
    ''' </summary>
    <DataField("checkprocessjob_id")>
    <DataMember(Name:="CheckProcessJobId", EmitDefaultValue:=False)>
    Protected m_CheckProcessJobId As IdValue

    <DataField("bankaccount_id")>
    <DataMember(Name:="BankAccountId", EmitDefaultValue:=False)>
    Protected m_BankAccountId As Integer

    ''' <summary>
    ''' String fields start as String.Empty so callers never see Nothing. That initializer does not
    ''' run when the object is rebuilt by deserialization, which is why OnDeserializedMethod
    ''' restores the empty value.
    ''' </summary>
    <DataField("export_path")>
    <DataMember(Name:="ExportPath", EmitDefaultValue:=False)>
    Protected m_ExportPath As String = String.Empty

    <DataField("export_filename")>
    <DataMember(Name:="ExportFileName", EmitDefaultValue:=False)>
    Protected m_ExportFileName As String = String.Empty

    <DataField("import_path")>
    <DataMember(Name:="ImportPath", EmitDefaultValue:=False)>
    Protected m_ImportPath As String = String.Empty

    <DataField("import_filename")>
    <DataMember(Name:="ImportFileName", EmitDefaultValue:=False)>
    Protected m_ImportFileName As String = String.Empty

    <DataField("job_dscr")>
    <DataMember(Name:="JobDescription", EmitDefaultValue:=False)>
    Protected m_JobDescription As String = String.Empty

    ''' <summary>
    ''' Each of these switches is written only when True; a False value is omitted and reads back as
    ''' False, so the round trip keeps the value.
    ''' </summary>
    <DataField("generate_checks")>
    <DataMember(Name:="GenerateChecks", EmitDefaultValue:=False)>
    Protected m_GenerateChecks As Boolean

    <DataField("manual_renumber")>
    <DataMember(Name:="ManualRenumber", EmitDefaultValue:=False)>
    Protected m_ManualRenumber As Boolean

    <DataField("canrenumberchecks")>
    <DataMember(Name:="CanRenumberChecks", EmitDefaultValue:=False)>
    Protected m_CanRenumberChecks As Boolean

    <DataField("export_checks")>
    <DataMember(Name:="ExportChecks", EmitDefaultValue:=False)>
    Protected m_ExportChecks As Boolean

    <DataField("import_checks")>
    <DataMember(Name:="ImportChecks", EmitDefaultValue:=False)>
    Protected m_ImportChecks As Boolean

    <DataField("print_checks")>
    <DataMember(Name:="PrintChecks", EmitDefaultValue:=False)>
    Protected m_PrintChecks As Boolean

    <DataField("edit_checks")>
    <DataMember(Name:="EditChecks", EmitDefaultValue:=False)>
    Protected m_EditChecks As Boolean

    <DataField("add_checks")>
    <DataMember(Name:="AddChecks", EmitDefaultValue:=False)>
    Protected m_AddChecks As Boolean

    <DataField("setaccountingdate")>
    <DataMember(Name:="SetAccountingDate", EmitDefaultValue:=False)>
    Protected m_SetAccountingDate As Boolean

    <DataField("postimmediately")>
    <DataMember(Name:="PostImmediately", EmitDefaultValue:=False)>
    Protected m_PostImmediately As Boolean

    <DataField("generatexmlfile")>
    <DataMember(Name:="GenerateXMLFile", EmitDefaultValue:=False)>
    Protected m_GenerateXMLFile As Boolean

    ''' <summary>
    ''' Kept as text rather than a number, so the value is stored exactly as given, including any
    ''' leading zeros. A whitespace-only value becomes String.Empty after the serialization round
    ''' trip.
    ''' </summary>
    <DataField("startingchecknumber")>
    <DataMember(Name:="StartingCheckNumber", EmitDefaultValue:=False)>
    Protected m_StartingCheckNumber As String = String.Empty

    <DataField("run_at_eod")>
    <DataMember(Name:="RunAtEod", EmitDefaultValue:=False)>
    Protected m_RunAtEod As Boolean

    ''' <summary>
    ''' Only this field and the five after it pass True as DataField's second argument; the fields
    ''' above pass no such flag.
    ''' </summary>
    <DataField("checktype_id", True)>
    <DataMember(Name:="CheckTypeId", EmitDefaultValue:=False)>
    Protected m_CheckTypeId As Integer

    ''' <summary>
    ''' Private, unlike its Protected neighbours, so a derived class reaches it only through the
    ''' CommercialName1 property; m_LobName and m_StateName are the same.
    ''' </summary>
    <DataField("commercial_name1", True)>
    <DataMember(Name:="CommercialName1", EmitDefaultValue:=False)>
    Private m_CommercialName1 As String = String.Empty

    <DataField("companystatelob_id", True)>
    <DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
    Protected m_CompanyStateLobId As Integer

    <DataField("lobname", True)>
    <DataMember(Name:="LobName", EmitDefaultValue:=False)>
    Private m_LobName As String = String.Empty

    <DataField("positive_pay_export", True)>
    <DataMember(Name:="PositivePayExport", EmitDefaultValue:=False)>
    Protected m_PositivePayExport As Boolean

    <DataField("statename", True)>
    <DataMember(Name:="StateName", EmitDefaultValue:=False)>
    Private m_StateName As String = String.Empty

#End Region

#Region "Constructors"

#End Region

#Region "Properties"

    ''' <summary>
    ''' The job's key, held as IdValue rather than Integer like the other ids in this class.
    ''' </summary>
    Public Property CheckProcessJobId As IdValue
      Get
        Return m_CheckProcessJobId
      End Get
      Set(value As IdValue)
        ' Every setter here hands SetFieldValue the backing field, the new value, the property
        ' name and True instead of assigning the field itself. Assigning a field directly
        ' elsewhere would bypass whatever SetFieldValue does on a change.
        SetFieldValue(m_CheckProcessJobId, value, "CheckProcessJobId", True)
      End Set
    End Property

    Public Property BankAccountId As Integer
      Get
        Return m_BankAccountId
      End Get
      Set(value As Integer)
        SetFieldValue(m_BankAccountId, value, "BankAccountId", True)
      End Set
    End Property

    Public Property ExportPath As String
      Get
        Return m_ExportPath
      End Get
      Set(value As String)
        SetFieldValue(m_ExportPath, value, "ExportPath", True)
      End Set
    End Property

    Public Property ExportFileName As String
      Get
        Return m_ExportFileName
      End Get
      Set(value As String)
        SetFieldValue(m_ExportFileName, value, "ExportFileName", True)
      End Set
    End Property

    Public Property ImportPath As String
      Get
        Return m_ImportPath
      End Get
      Set(value As String)
        SetFieldValue(m_ImportPath, value, "ImportPath", True)
      End Set
    End Property

    Public Property ImportFileName As String
      Get
        Return m_ImportFileName
      End Get
      Set(value As String)
        SetFieldValue(m_ImportFileName, value, "ImportFileName", True)
      End Set
    End Property

    Public Property JobDescription As String
      Get
        Return m_JobDescription
      End Get
      Set(value As String)
        SetFieldValue(m_JobDescription, value, "JobDescription", True)
      End Set
    End Property

    Public Property GenerateChecks As Boolean
      Get
        Return m_GenerateChecks
      End Get
      Set(value As Boolean)
        SetFieldValue(m_GenerateChecks, value, "GenerateChecks", True)
      End Set
    End Property

    Public Property ManualRenumber As Boolean
      Get
        Return m_ManualRenumber
      End Get
      Set(value As Boolean)
        SetFieldValue(m_ManualRenumber, value, "ManualRenumber", True)
      End Set
    End Property

    Public Property CanRenumberChecks As Boolean
      Get
        Return m_CanRenumberChecks
      End Get
      Set(value As Boolean)
        SetFieldValue(m_CanRenumberChecks, value, "CanRenumberChecks", True)
      End Set
    End Property

    Public Property ExportChecks As Boolean
      Get
        Return m_ExportChecks
      End Get
      Set(value As Boolean)
        SetFieldValue(m_ExportChecks, value, "ExportChecks", True)
      End Set
    End Property

    Public Property ImportChecks As Boolean
      Get
        Return m_ImportChecks
      End Get
      Set(value As Boolean)
        SetFieldValue(m_ImportChecks, value, "ImportChecks", True)
      End Set
    End Property

    Public Property PrintChecks As Boolean
      Get
        Return m_PrintChecks
      End Get
      Set(value As Boolean)
        SetFieldValue(m_PrintChecks, value, "PrintChecks", True)
      End Set
    End Property

    Public Property EditChecks As Boolean
      Get
        Return m_EditChecks
      End Get
      Set(value As Boolean)
        SetFieldValue(m_EditChecks, value, "EditChecks", True)
      End Set
    End Property

    Public Property AddChecks As Boolean
      Get
        Return m_AddChecks
      End Get
      Set(value As Boolean)
        SetFieldValue(m_AddChecks, value, "AddChecks", True)
      End Set
    End Property

    Public Property SetAccountingDate As Boolean
      Get
        Return m_SetAccountingDate
      End Get
      Set(value As Boolean)
        SetFieldValue(m_SetAccountingDate, value, "SetAccountingDate", True)
      End Set
    End Property

    Public Property PostImmediately As Boolean
      Get
        Return m_PostImmediately
      End Get
      Set(value As Boolean)
        SetFieldValue(m_PostImmediately, value, "PostImmediately", True)
      End Set
    End Property

    Public Property GenerateXMLFile As Boolean
      Get
        Return m_GenerateXMLFile
      End Get
      Set(value As Boolean)
        SetFieldValue(m_GenerateXMLFile, value, "GenerateXMLFile", True)
      End Set
    End Property

    Public Property StartingCheckNumber As String
      Get
        Return m_StartingCheckNumber
      End Get
      Set(value As String)
        SetFieldValue(m_StartingCheckNumber, value, "StartingCheckNumber", True)
      End Set
    End Property

    Public Property RunAtEod As Boolean
      Get
        Return m_RunAtEod
      End Get
      Set(value As Boolean)
        SetFieldValue(m_RunAtEod, value, "RunAtEod", True)
      End Set
    End Property

    Public Property CheckTypeId As Integer
      Get
        Return m_CheckTypeId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CheckTypeId, value, "CheckTypeId", True)
      End Set
    End Property

    Public Property CommercialName1 As String
      Get
        Return m_CommercialName1
      End Get
      Set(value As String)
        SetFieldValue(m_CommercialName1, value, "CommercialName1", True)
      End Set
    End Property

    Public Property CompanyStateLobId As Integer
      Get
        Return m_CompanyStateLobId
      End Get
      Set(value As Integer)
        SetFieldValue(m_CompanyStateLobId, value, "CompanyStateLobId", True)
      End Set
    End Property

    Public Property LobName As String
      Get
        Return m_LobName
      End Get
      Set(value As String)
        SetFieldValue(m_LobName, value, "LobName", True)
      End Set
    End Property

    Public Property PositivePayExport As Boolean
      Get
        Return m_PositivePayExport
      End Get
      Set(value As Boolean)
        SetFieldValue(m_PositivePayExport, value, "PositivePayExport", True)
      End Set
    End Property

    Public Property StateName As String
      Get
        Return m_StateName
      End Get
      Set(value As String)
        SetFieldValue(m_StateName, value, "StateName", True)
      End Set
    End Property

#End Region

#Region "Methods"

#Region "Serialization"

    ''' <summary>
    ''' Runs just before serialization: each blank or whitespace-only string is set to Nothing so
    ''' EmitDefaultValue:=False drops it from the output instead of writing an empty element. For
    ''' example, an ExportPath of three spaces is not written at all.
    ''' </summary>
    <OnSerializing>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' String.IsNullOrWhiteSpace treats Nothing, empty and all-whitespace values alike, so a
      ' field that is already Nothing simply stays Nothing.
      If String.IsNullOrWhiteSpace(m_ExportPath) Then m_ExportPath = Nothing
      If String.IsNullOrWhiteSpace(m_ExportFileName) Then m_ExportFileName = Nothing
      If String.IsNullOrWhiteSpace(m_ImportPath) Then m_ImportPath = Nothing
      If String.IsNullOrWhiteSpace(m_ImportFileName) Then m_ImportFileName = Nothing
      If String.IsNullOrWhiteSpace(m_JobDescription) Then m_JobDescription = Nothing
      If String.IsNullOrWhiteSpace(m_StartingCheckNumber) Then m_StartingCheckNumber = Nothing
      If String.IsNullOrWhiteSpace(m_CommercialName1) Then m_CommercialName1 = Nothing
      If String.IsNullOrWhiteSpace(m_LobName) Then m_LobName = Nothing
      If String.IsNullOrWhiteSpace(m_StateName) Then m_StateName = Nothing
    End Sub

    ''' <summary>
    ''' Runs just after serialization and undoes the Nothing values set in OnSerializingMethod, so
    ''' the live object again holds non-null strings. A whitespace-only value does not come back:
    ''' three spaces end up as String.Empty.
    ''' </summary>
    <OnSerialized>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Only Nothing is tested here, so any value that was written passes through unchanged.
      If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
      If m_ExportFileName Is Nothing Then m_ExportFileName = String.Empty
      If m_ImportPath Is Nothing Then m_ImportPath = String.Empty
      If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
      If m_JobDescription Is Nothing Then m_JobDescription = String.Empty
      If m_StartingCheckNumber Is Nothing Then m_StartingCheckNumber = String.Empty
      If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
      If m_LobName Is Nothing Then m_LobName = String.Empty
      If m_StateName Is Nothing Then m_StateName = String.Empty
    End Sub

    ''' <summary>
    ''' Runs after the object is read back. A string member absent from the input leaves its field
    ''' Nothing, because the field initializers did not run. Each field is reset to String.Empty so
    ''' readers see the same non-null rule as a newly constructed object.
    ''' </summary>
    <OnDeserialized>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
      If m_ExportFileName Is Nothing Then m_ExportFileName = String.Empty
      If m_ImportPath Is Nothing Then m_ImportPath = String.Empty
      If m_ImportFileName Is Nothing Then m_ImportFileName = String.Empty
      If m_JobDescription Is Nothing Then m_JobDescription = String.Empty
      If m_StartingCheckNumber Is Nothing Then m_StartingCheckNumber = String.Empty
      If m_CommercialName1 Is Nothing Then m_CommercialName1 = String.Empty
      If m_LobName Is Nothing Then m_LobName = String.Empty
      If m_StateName Is Nothing Then m_StateName = String.Empty
    End Sub

#End Region

#End Region

  End Class
End Namespace
