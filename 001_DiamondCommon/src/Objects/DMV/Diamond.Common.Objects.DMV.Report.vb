' Defines a serializable record of per-company, per-state DMV reporting settings. Attributes map
' it to a database table and carry it over a data contract. Most fields pair a DataField column
' with a DataMember wire name. Each public property reads its field directly and writes it through
' the base class SetFieldValue or SetFieldValue2 routine. CompanyId and StateId can be set only by
' the second constructor. Three serialization callbacks work together: blank strings become
' Nothing just before writing so they are left out, and Nothing becomes String.Empty again after
' writing and after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.DMV

	''' <summary>
	''' DataTable names the table and gives companystate_id as its single key column.
	''' DataFieldMissing lists added_date, a column that no field in this class maps.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("connection_company", "DMVCompanyState", "", {"companystate_id"}), DataFieldMissing({"added_date"})>
	Public Class Report
		Inherits InsTableObject

#Region " Declarations "

		''' <summary>
		''' Every DataMember here sets EmitDefaultValue False. A field still holding its type
		''' default (False, 0, Nothing or Date.MinValue) is therefore left out of the serialized
		''' output.
		''' </summary>
		<DataField("active")>
		<DataMember(Name:="Active", EmitDefaultValue:=False)>
		Protected m_Active As Boolean

		''' <summary>
		''' Strings initialised to String.Empty start non-Nothing. AssemblyName, ClassName,
		''' FileName, MGA, NAIC and ReportDirectory have no initializer, so they stay Nothing until
		''' a serialization callback replaces them or a setter writes them.
		''' </summary>
		<DataField("application_receiver_code")>
		<DataMember(Name:="ApplicationReceiverCode", EmitDefaultValue:=False)>
		Protected m_ApplicationReceiverCode As String = String.Empty

		<DataField("application_sender_code")>
		<DataMember(Name:="ApplicationSenderCode", EmitDefaultValue:=False)>
		Protected m_ApplicationSenderCode As String = String.Empty

		<DataField("assembly_name")>
		<DataMember(Name:="AssemblyName", EmitDefaultValue:=False)>
		Protected m_AssemblyName As String

		<DataField("class_name")>
		<DataMember(Name:="ClassName", EmitDefaultValue:=False)>
		Protected m_ClassName As String

		''' <summary>
		''' Only company_id, state_id, interfaceconfig_id and command_timeout pass the extra True
		''' argument to DataField.
		''' </summary>
		<DataField("company_id", True)>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Integer

		<DataField("company_name_override")>
		<DataMember(Name:="CompanyNameOverride", EmitDefaultValue:=False)>
		Protected m_CompanyNameOverride As String = String.Empty

		''' <summary>
		''' companystate_id is the key column named in the class-level DataTable attribute, yet
		''' CompanyStateId still has an ordinary setter.
		''' </summary>
		<DataField("companystate_id")>
		<DataMember(Name:="CompanyStateId", EmitDefaultValue:=False)>
		Protected m_CompanyStateId As Integer

		<DataField("create_debug_file")>
		<DataMember(Name:="CreateDebugFile", EmitDefaultValue:=False)>
		Protected m_CreateDebugFile As Boolean

		<DataField("create_noactivity_report")>
		<DataMember(Name:="CreateNoActivityReport", EmitDefaultValue:=False)>
		Protected m_CreateNoActivityReport As Boolean

		''' <summary>
		''' DataIndicatorTypeId and DataModeTypeId are Byte-typed, so these two ids can only hold 0
		''' through 255.
		''' </summary>
		<DataField("dmvdataindicatortype_id")>
		<DataMember(Name:="DataIndicatorTypeId", EmitDefaultValue:=False)>
		Protected m_DataIndicatorTypeId As Byte

		<DataField("dmvdatamodetype_id")>
		<DataMember(Name:="DataModeTypeId", EmitDefaultValue:=False)>
		Protected m_DataModeTypeId As Byte

		<DataField("ending_date")>
		<DataMember(Name:="EndingDate", EmitDefaultValue:=False)>
		Protected m_EndingDate As Date

		<DataField("file_name")>
		<DataMember(Name:="FileName", EmitDefaultValue:=False)>
		Protected m_FileName As String

		<DataField("interchange_sender_id")>
		<DataMember(Name:="InterchangeSenderId", EmitDefaultValue:=False)>
		Protected m_InterchangeSenderId As String = String.Empty

		<DataField("interchange_receiver_id")>
		<DataMember(Name:="InterchangeReceiverId", EmitDefaultValue:=False)>
		Protected m_InterchangeReceiverId As String = String.Empty

		''' <summary>
		''' The wire name LastDateRan and the column name lastran_date differ, so each must be kept
		''' as written when either side is edited.
		''' </summary>
		<DataField("lastran_date")>
		<DataMember(Name:="LastDateRan", EmitDefaultValue:=False)>
		Protected m_LastDateRan As Date

		<DataField("mga")>
		<DataMember(Name:="MGA", EmitDefaultValue:=False)>
		Protected m_MGA As String

		<DataField("naic")>
		<DataMember(Name:="NAIC", EmitDefaultValue:=False)>
		Protected m_NAIC As String

		<DataField("nextnum")>
		<DataMember(Name:="NextNumber", EmitDefaultValue:=False)>
		Protected m_NextNumber As Integer

		<DataField("report_directory")>
		<DataMember(Name:="ReportDirectory", EmitDefaultValue:=False)>
		Protected m_ReportDirectory As String

		''' <summary>
		''' The DataMember name keeps the spelling ReportingFequency. Changing that string changes
		''' the wire contract, and anything that sends or reads the current name would no longer
		''' match.
		''' </summary>
		<DataField("reportfrequency_id")>
		<DataMember(Name:="ReportingFequency", EmitDefaultValue:=False)>
		Protected m_ReportingFequency As Integer

		<DataField("service_bureau_name")>
		<DataMember(Name:="ServiceBureauName", EmitDefaultValue:=False)>
		Protected m_ServiceBureauName As String = String.Empty

		<DataField("state_abbreviation")>
		<DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False)>
		Protected m_StateAbbreviation As String = String.Empty

		<DataField("state_id", True)>
		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Integer

		<DataField("validate_vin")>
		<DataMember(Name:="ValidateVIN", EmitDefaultValue:=False)>
		Protected m_ValidateVIN As Boolean

		<DataField("ftp_account_name")>
		<DataMember(Name:="FTPAccountName", EmitDefaultValue:=False)>
		Protected m_FTPAccountName As String = String.Empty

		<DataField("dmvreporttype_id")>
		<DataMember(Name:="ReportTypeId", EmitDefaultValue:=False)>
		Protected m_ReportTypeId As Integer

		''' <summary>
		''' No DataField attribute sits on this field. Unlike its neighbours, it is not bound to a
		''' column through that attribute and travels only through the data contract.
		''' </summary>
		<DataMember(Name:="ReportFormatTypeId", EmitDefaultValue:=False)>
		Protected m_ReportFormatTypeId As Integer

		<DataField("lob_id")>
		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Integer

		<DataField("companystatelob_id")>
		<DataMember(Name:="CompanyStateLobId", EmitDefaultValue:=False)>
		Protected m_CompanyStateLobId As Integer

		<DataField("interfaceconfig_id", True)>
		<DataMember(Name:="InterfaceConfigId", EmitDefaultValue:=False)>
		Protected m_InterfaceConfigId As Integer

		<DataField("command_timeout", True)>
		<DataMember(Name:="CommandTimeOut", EmitDefaultValue:=False)>
		Protected m_CommandTimeOut As Integer

		''' <summary>
		''' These three flags are Private rather than Protected, so derived classes reach them only
		''' through their properties. None of them carries a DataField column.
		''' </summary>
		<DataMember(Name:="DoNotAddCustomStateFormatting", EmitDefaultValue:=False)>
		Private m_DoNotAddCustomStateFormatting As Boolean

		<DataMember(Name:="AddBirthDateToCASR2226", EmitDefaultValue:=False)>
		Private m_AddBirthDateToCASR2226 As Boolean

		<DataMember(Name:="AppendReportDateToFileName", EmitDefaultValue:=False)>
		Private m_AppendReportDateToFileName As Boolean

		<DataField("use_az_file_structure")>
		<DataMember(Name:="UseAZFileStructure", EmitDefaultValue:=False)>
		Protected m_UseAZFileStructure As Boolean

#End Region

#Region "  Constructors  "

		''' <summary>
		''' Leaves CompanyId and StateId at 0, since nothing else in this class can assign them.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Writes the two ids straight into their fields because CompanyId and StateId have no
		''' setters. These assignments therefore do not pass through SetFieldValue.
		''' </summary>
		Public Sub New(companyId As Integer, stateId As Integer)
			MyBase.New()
			m_CompanyId = companyId
			m_StateId = stateId
		End Sub

#End Region

#Region " Properties "

		''' <summary>
		''' Each setter hands the backing field, the new value, the property's own name and True to
		''' a base class routine instead of assigning the field itself. Keep that name string in
		''' step if a property is renamed.
		''' </summary>
		Public Property Active() As Boolean
			Get
				Return m_Active
			End Get
			Set(value As [Boolean])
				SetFieldValue(Of [Boolean])(m_Active, value, "Active", True)
			End Set
		End Property

		Public Property ApplicationReceiverCode() As String
			Get
				Return m_ApplicationReceiverCode
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ApplicationReceiverCode, value, "ApplicationReceiverCode", True)
			End Set
		End Property

		Public Property ApplicationSenderCode() As String
			Get
				Return m_ApplicationSenderCode
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ApplicationSenderCode, value, "ApplicationSenderCode", True)
			End Set
		End Property

		Public Property AssemblyName() As String
			Get
				Return m_AssemblyName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_AssemblyName, value, "AssemblyName", True)
			End Set
		End Property

		Public Property ClassName() As String
			Get
				Return m_ClassName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ClassName, value, "ClassName", True)
			End Set
		End Property

		''' <summary>
		''' Read-only; within this class only the two-argument constructor writes m_CompanyId.
		''' </summary>
		Public ReadOnly Property CompanyId() As Integer
			Get
				Return m_CompanyId
			End Get
		End Property

		Public Property CompanyNameOverride() As String
			Get
				Return m_CompanyNameOverride
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_CompanyNameOverride, value, "CompanyNameOverride", True)
			End Set
		End Property

		Public Property CompanyStateId() As Integer
			Get
				Return m_CompanyStateId
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_CompanyStateId, value, "CompanyStateId", True)
			End Set
		End Property

		Public Property CreateDebugFile() As Boolean
			Get
				Return m_CreateDebugFile
			End Get
			Set(value As [Boolean])
				SetFieldValue(Of [Boolean])(m_CreateDebugFile, value, "CreateDebugFile", True)
			End Set
		End Property

		Public Property CreateNoActivityReport() As Boolean
			Get
				Return m_CreateNoActivityReport
			End Get
			Set(value As [Boolean])
				SetFieldValue(Of [Boolean])(m_CreateNoActivityReport, value, "CreateNoActivityReport", True)
			End Set
		End Property

		Public Property DataIndicatorTypeId() As Byte
			Get
				Return m_DataIndicatorTypeId
			End Get
			Set(value As Byte)
				SetFieldValue(Of [Byte])(m_DataIndicatorTypeId, value, "DataIndicatorTypeId", True)
			End Set
		End Property

		Public Property DataModeTypeId() As Byte
			Get
				Return m_DataModeTypeId
			End Get
			Set(value As Byte)
				SetFieldValue(Of [Byte])(m_DataModeTypeId, value, "DataModeTypeId", True)
			End Set
		End Property

		Public Property EndingDate() As Date
			Get
				Return m_EndingDate
			End Get
			Set(value As Date)
				SetFieldValue(Of Date)(m_EndingDate, value, "EndingDate", True)
			End Set
		End Property

		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_FileName, value, "FileName", True)
			End Set
		End Property

		Public Property InterchangeSenderId() As String
			Get
				Return m_InterchangeSenderId
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_InterchangeSenderId, value, "InterchangeSenderId", True)
			End Set
		End Property

		Public Property InterchangeReceiverId() As String
			Get
				Return m_InterchangeReceiverId
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_InterchangeReceiverId, value, "InterchangeReceiverId", True)
			End Set
		End Property

		Public Property LastDateRan() As Date
			Get
				Return m_LastDateRan
			End Get
			Set(value As Date)
				SetFieldValue(Of Date)(m_LastDateRan, value, "LastDateRan", True)
			End Set
		End Property

		Public Property MGA() As String
			Get
				Return m_MGA
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_MGA, value, "MGA", True)
			End Set
		End Property

		Public Property NAIC() As String
			Get
				Return m_NAIC
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_NAIC, value, "NAIC", True)
			End Set
		End Property

		Public Property NextNumber() As Integer
			Get
				Return m_NextNumber
			End Get
			Set(value As Integer)
				' NextNumber, ReportFormatTypeId and LobId are the only properties written through
				' SetFieldValue2 instead of SetFieldValue. Swapping the routine changes which base
				' class path handles the write.
				SetFieldValue2(Of Integer)(m_NextNumber, value, "NextNumber", True)
			End Set
		End Property

		Public Property ReportDirectory() As String
			Get
				Return m_ReportDirectory
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ReportDirectory, value, "ReportDirectory", True)
			End Set
		End Property

		Public Property ReportingFequency() As Integer
			Get
				Return m_ReportingFequency
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_ReportingFequency, value, "ReportingFequency", True)
			End Set
		End Property

		Public Property ServiceBureauName() As String
			Get
				Return m_ServiceBureauName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ServiceBureauName, value, "ServiceBureauName", True)
			End Set
		End Property

		Public Property StateAbbreviation() As String
			Get
				Return m_StateAbbreviation
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_StateAbbreviation, value, "StateAbbreviation", True)
			End Set
		End Property

		''' <summary>
		''' Read-only; within this class only the two-argument constructor writes m_StateId.
		''' </summary>
		Public ReadOnly Property StateId() As Integer
			Get
				Return m_StateId
			End Get
		End Property

		Public Property ValidateVIN() As Boolean
			Get
				Return m_ValidateVIN
			End Get
			Set(value As [Boolean])
				SetFieldValue(Of [Boolean])(m_ValidateVIN, value, "ValidateVIN", True)
			End Set
		End Property

		Public Property FTPAccountName() As String
			Get
				Return m_FTPAccountName
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_FTPAccountName, value, "FTPAccountName", True)
			End Set
		End Property

		Public Property ReportTypeId() As Integer
			Get
				Return m_ReportTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_ReportTypeId, value, "ReportTypeId", True)
			End Set
		End Property

		Public Property ReportFormatTypeId() As Integer
			Get
				Return m_ReportFormatTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_ReportFormatTypeId, value, "ReportFormatTypeId", True)
			End Set
		End Property

		Public Property LobId() As Integer
			Get
				Return m_LobId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_LobId, value, "LobId", True)
			End Set
		End Property

		Public Property CompanyStateLobId() As Integer
			Get
				Return m_CompanyStateLobId
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
			End Set
		End Property

		Public Property InterfaceConfigId() As Integer
			Get
				Return m_InterfaceConfigId
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_InterfaceConfigId, value, "InterfaceConfigId", True)
			End Set
		End Property
		Public Property CommandTimeOut() As Integer
			Get
				Return m_CommandTimeOut
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_CommandTimeOut, value, "CommandTimeOut", True)
			End Set
		End Property
		Public Property DoNotAddCustomStateFormatting() As Boolean
			Get
				Return m_DoNotAddCustomStateFormatting
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_DoNotAddCustomStateFormatting, value, "DoNotAddCustomStateFormatting", True)
			End Set
		End Property

		Public Property AddBirthDateToCASR2226() As Boolean
			Get
				Return m_AddBirthDateToCASR2226
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_AddBirthDateToCASR2226, value, "AddBirthDateToCASR2226", True)
			End Set
		End Property

		Public Property AppendReportDateToFileName() As Boolean
			Get
				Return m_AppendReportDateToFileName
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_AppendReportDateToFileName, value, "AppendReportDateToFileName", True)
			End Set
		End Property

		Public Property UseAZFileStructure() As Boolean
			Get
				Return m_UseAZFileStructure
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_UseAZFileStructure, value, "UseAZFileStructure", True)
			End Set
		End Property

#Region "  Children  "

		''' <summary>
		''' Marked NonSerialized and has no DataMember, so the cached wrapper is never written.
		''' After a read it is Nothing, and the getter rebuilds it on first use.
		''' </summary>
		<NonSerialized()>
		Private m_Children As Children(Of Report)

		''' <summary>
		''' Wraps the base class collection in a typed Children(Of Report) on first access and
		''' returns that same instance afterwards. All callers on one object therefore share one
		''' wrapper.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If Me.m_Children Is Nothing Then
					Me.m_Children = New Children(Of Report)(MyBase.Children)
				End If
				Return Me.m_Children
			End Get
		End Property

#End Region

#End Region

#Region "De-reference strings before serializing them"

		''' <summary>
		''' Runs just before writing. Each listed string that is Nothing, empty or whitespace
		''' becomes Nothing, and with EmitDefaultValue False it is then omitted from the output. For
		''' example, a StateAbbreviation of two spaces is written as absent. FTPAccountName is not
		''' in this list, so an empty value for it is still written.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_ApplicationReceiverCode) Then
				Me.m_ApplicationReceiverCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ApplicationSenderCode) Then
				Me.m_ApplicationSenderCode = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_AssemblyName) Then
				Me.m_AssemblyName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ClassName) Then
				Me.m_ClassName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_CompanyNameOverride) Then
				Me.m_CompanyNameOverride = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_FileName) Then
				Me.m_FileName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_InterchangeSenderId) Then
				Me.m_InterchangeSenderId = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_InterchangeReceiverId) Then
				Me.m_InterchangeReceiverId = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_MGA) Then
				Me.m_MGA = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_NAIC) Then
				Me.m_NAIC = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ReportDirectory) Then
				Me.m_ReportDirectory = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_ServiceBureauName) Then
				Me.m_ServiceBureauName = Nothing
			End If
			If String.IsNullOrWhiteSpace(Me.m_StateAbbreviation) Then
				Me.m_StateAbbreviation = Nothing
			End If
		End Sub
		''' <summary>
		''' Runs after writing and puts String.Empty back into every field the previous callback may
		''' have set to Nothing. Whitespace is not restored: a value of two spaces comes back as
		''' String.Empty. Fields that had no initializer and were still Nothing also end up as
		''' String.Empty after any serialization.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If Me.m_ApplicationReceiverCode Is Nothing Then
				Me.m_ApplicationReceiverCode = String.Empty
			End If
			If Me.m_ApplicationSenderCode Is Nothing Then
				Me.m_ApplicationSenderCode = String.Empty
			End If
			If Me.m_AssemblyName Is Nothing Then
				Me.m_AssemblyName = String.Empty
			End If
			If Me.m_ClassName Is Nothing Then
				Me.m_ClassName = String.Empty
			End If
			If Me.m_CompanyNameOverride Is Nothing Then
				Me.m_CompanyNameOverride = String.Empty
			End If
			If Me.m_FileName Is Nothing Then
				Me.m_FileName = String.Empty
			End If
			If Me.m_InterchangeSenderId Is Nothing Then
				Me.m_InterchangeSenderId = String.Empty
			End If
			If Me.m_InterchangeReceiverId Is Nothing Then
				Me.m_InterchangeReceiverId = String.Empty
			End If
			If Me.m_MGA Is Nothing Then
				Me.m_MGA = String.Empty
			End If
			If Me.m_NAIC Is Nothing Then
				Me.m_NAIC = String.Empty
			End If
			If Me.m_ReportDirectory Is Nothing Then
				Me.m_ReportDirectory = String.Empty
			End If
			If Me.m_ServiceBureauName Is Nothing Then
				Me.m_ServiceBureauName = String.Empty
			End If
			If Me.m_StateAbbreviation Is Nothing Then
				Me.m_StateAbbreviation = String.Empty
			End If
		End Sub
		''' <summary>
		''' Runs after reading. Strings that were omitted from the input arrive as Nothing and are
		''' set to String.Empty, matching the state OnSerializedMethod leaves behind. When a string
		''' field is added, it needs an entry in all three callbacks to keep this behaviour.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
			If Me.m_ApplicationReceiverCode Is Nothing Then
				Me.m_ApplicationReceiverCode = String.Empty
			End If
			If Me.m_ApplicationSenderCode Is Nothing Then
				Me.m_ApplicationSenderCode = String.Empty
			End If
			If Me.m_AssemblyName Is Nothing Then
				Me.m_AssemblyName = String.Empty
			End If
			If Me.m_ClassName Is Nothing Then
				Me.m_ClassName = String.Empty
			End If
			If Me.m_CompanyNameOverride Is Nothing Then
				Me.m_CompanyNameOverride = String.Empty
			End If
			If Me.m_FileName Is Nothing Then
				Me.m_FileName = String.Empty
			End If
			If Me.m_InterchangeSenderId Is Nothing Then
				Me.m_InterchangeSenderId = String.Empty
			End If
			If Me.m_InterchangeReceiverId Is Nothing Then
				Me.m_InterchangeReceiverId = String.Empty
			End If
			If Me.m_MGA Is Nothing Then
				Me.m_MGA = String.Empty
			End If
			If Me.m_NAIC Is Nothing Then
				Me.m_NAIC = String.Empty
			End If
			If Me.m_ReportDirectory Is Nothing Then
				Me.m_ReportDirectory = String.Empty
			End If
			If Me.m_ServiceBureauName Is Nothing Then
				Me.m_ServiceBureauName = String.Empty
			End If
			If Me.m_StateAbbreviation Is Nothing Then
				Me.m_StateAbbreviation = String.Empty
			End If
		End Sub
#End Region

	End Class

End Namespace
