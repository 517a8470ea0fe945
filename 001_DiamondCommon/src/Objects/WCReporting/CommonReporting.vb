' Two table-mapped data contracts keyed by companystate_id map their fields to database columns
' through DataField attributes and to contract names through DataMember. Every property setter
' routes its write through the inherited SetFieldValue with a property name instead of assigning
' the field. Each type exposes a lazily created, typed Children wrapper around the base
' collection. Serialization callbacks turn blank string fields into Nothing just before writing,
' so EmitDefaultValue False drops them. They then put String.Empty back after writing and after
' reading, so users of the object see empty strings rather than Nothing in those fields.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.WCReporting
	''' <summary>
	''' Fields are Protected and every serialized member uses EmitDefaultValue False. A zero id, a
	''' False flag or a DateTime.MinValue date is therefore left out of the payload and reads back
	''' as that same default.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
	DataTable("connection_company", "WCRCompanyStateHistory", "", "companystate_id", "wcrcompanystatehistory_num")> _
	Public Class HistoryItem
		Inherits InsTableObject
#Region " Private Data "

		<DataMember(Name:="CompanyStateId", EmitDefaultValue:=False), DataField("companystate_id")> _
		Protected m_CompanyStateId As Integer
		''' <summary>
		''' Byte-typed ids hold only values from 0 to 255.
		''' </summary>
		<DataMember(Name:="DataIndicatorTypeId", EmitDefaultValue:=False), DataField("dmvdataindicatortype_id")> _
		Protected m_DataIndicatorTypeId As Byte
		<DataMember(Name:="DataModeTypeId", EmitDefaultValue:=False), DataField("dmvdatamodetype_id")> _
		Protected m_DataModeTypeId As Byte
		''' <summary>
		''' An unset date is DateTime.MinValue, the type default, so it is omitted when serialized
		''' and comes back unchanged.
		''' </summary>
		<DataMember(Name:="EndingDate", EmitDefaultValue:=False), DataField("ending_date")> _
		Protected m_EndingDate As DateTime
		<DataMember(Name:="FileName", EmitDefaultValue:=False), DataField("file_name")> _
		Protected m_FileName As String
		<DataMember(Name:="HistoryNumber", EmitDefaultValue:=False), DataField("wcrcompanystatehistory_num")> _
		Protected m_HistoryNumber As Integer
		<DataMember(Name:="ManualProcess", EmitDefaultValue:=False), DataField("manual_process")> _
		Protected m_ManualProcess As Boolean
		<DataMember(Name:="Result", EmitDefaultValue:=False), DataField("result")> _
		Protected m_Result As Byte
		<DataMember(Name:="StartingDate", EmitDefaultValue:=False), DataField("starting_date")> _
		Protected m_StartingDate As DateTime
		<DataMember(Name:="TotalRecordCount", EmitDefaultValue:=False), DataField("total_record_count")> _
		Protected m_TotalRecordCount As Integer
		<DataMember(Name:="TotalPolicyCount", EmitDefaultValue:=False), DataField("total_policy_count")> _
		Protected m_TotalPolicyCount As Integer
		<DataMember(Name:="UserId", EmitDefaultValue:=False), DataField("users_id")> _
		Protected m_UserId As Integer

		''' <summary>
		''' Not serialized, so a deserialized instance starts with Nothing here, and the Children
		''' getter builds the wrapper on first use.
		''' </summary>
		<NonSerialized()> _
		Private m_Children As Children(Of HistoryItem)

#End Region

#Region " Public Properties"

		Public Property CompanyStateId() As Integer
			Get
				Return m_CompanyStateId
			End Get
			Set(value As Integer)
				' Writes go through SetFieldValue with the field, the new value and the property
				' name, rather than assigning m_CompanyStateId directly; the other setters keep
				' the same pattern.
				Me.SetFieldValue(Of Integer)(m_CompanyStateId, value, "CompanyStateId")
			End Set
		End Property
		Public Property DataIndicatorTypeId() As Byte
			Get
				Return m_DataIndicatorTypeId
			End Get
			Set(value As Byte)
				Me.SetFieldValue(Of Byte)(m_DataIndicatorTypeId, value, "DataIndicatorTypeId")
			End Set
		End Property
		Public Property DataModeTypeId() As Byte
			Get
				Return m_DataModeTypeId
			End Get
			Set(value As Byte)
				Me.SetFieldValue(Of Byte)(m_DataModeTypeId, value, "DataModeTypeId")
			End Set
		End Property
		Public Property EndingDate() As DateTime
			Get
				Return m_EndingDate
			End Get
			Set(ByVal Value As DateTime)
				Me.SetFieldValue(Of DateTime)(m_EndingDate, value, "EndingDate")
			End Set
		End Property
		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_FileName, value, "FileName")
			End Set
		End Property
		Public Property HistoryNumber() As Integer
			Get
				Return m_HistoryNumber
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_HistoryNumber, value, "HistoryNumber")
			End Set
		End Property
		Public Property ManualProcess() As Boolean
			Get
				Return m_ManualProcess
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_ManualProcess, value, "ManualProcess")
			End Set
		End Property
		Public Property Result() As Byte
			Get
				Return m_Result
			End Get
			Set(value As Byte)
				Me.SetFieldValue(Of Byte)(m_Result, value, "Result")
			End Set
		End Property
		Public Property StartingDate() As DateTime
			Get
				Return m_StartingDate
			End Get
			Set(ByVal Value As DateTime)
				Me.SetFieldValue(Of DateTime)(m_StartingDate, value, "StartingDate")
			End Set
		End Property
		Public Property TotalRecordCount() As Integer
			Get
				Return m_TotalRecordCount
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_TotalRecordCount, value, "TotalRecordCount")
			End Set
		End Property
		Public Property TotalPolicyCount() As Integer
			Get
				Return m_TotalPolicyCount
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_TotalPolicyCount, value, "TotalPolicyCount")
			End Set
		End Property
		Public Property UserId() As Integer
			Get
				Return m_UserId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_UserId, value, "UserId")
			End Set
		End Property

		''' <summary>
		''' Builds the typed wrapper around MyBase.Children on the first read and returns the cached
		''' instance afterwards.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of HistoryItem)(MyBase.Children)
				End If
				Return m_Children
			End Get
		End Property
#End Region

		''' <summary>
		''' Runs just before writing: a FileName that is Nothing, empty or whitespace is set to
		''' Nothing so EmitDefaultValue False leaves it out. For example, "  " becomes Nothing here
		''' and String.Empty after OnSerializedMethod, so the whitespace is not kept on this
		''' instance.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
		End Sub

		''' <summary>
		''' Runs after writing and restores String.Empty, so code using the object after
		''' serialization does not see the Nothing set by OnSerializingMethod.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_FileName Is Nothing Then m_FileName = String.Empty
		End Sub

		''' <summary>
		''' A payload without FileName leaves the field Nothing, because no constructor or
		''' initializer runs during deserialization; this sets it to String.Empty.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_FileName Is Nothing Then m_FileName = String.Empty
		End Sub

	End Class

	''' <summary>
	''' CompanyId and StateId have no setters here, so nothing in this class writes their fields
	''' apart from deserialization.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), _
	DataTable("connection_company", "WCRCompanyState", "", "companystate_id"), _
	DataFieldMissing("added_date")> _
	Public Class Report
		Inherits InsTableObject
#Region " Private Data "

		<DataMember(Name:="Active", EmitDefaultValue:=False), DataField("active")> _
		Protected m_Active As Boolean
		<DataMember(Name:="CompanyStateId", EmitDefaultValue:=False), DataField("companystate_id")> _
		Protected m_CompanyStateId As Integer
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False), DataField("company_id", True)> _
		Protected m_CompanyId As Integer
		''' <summary>
		''' Starts as String.Empty but is not handled by the serialization callbacks. An empty
		''' override is still written, while an explicit Nothing is omitted and read back as
		''' Nothing.
		''' </summary>
		<DataMember(Name:="CompanyNameOverride", EmitDefaultValue:=False), DataField("company_name_override")> _
		Protected m_CompanyNameOverride As String = String.Empty
		<DataMember(Name:="CreateDebugFile", EmitDefaultValue:=False), DataField("create_debug_file")> _
		Protected m_CreateDebugFile As Boolean
		<DataMember(Name:="DataIndicatorTypeId", EmitDefaultValue:=False), DataField("dmvdataindicatortype_id")> _
		Protected m_DataIndicatorTypeId As Byte
		<DataMember(Name:="DataModeTypeId", EmitDefaultValue:=False), DataField("dmvdatamodetype_id")> _
		Protected m_DataModeTypeId As Byte
		<DataMember(Name:="EndingDate", EmitDefaultValue:=False), DataField("ending_date")> _
		Protected m_EndingDate As DateTime
		''' <summary>
		''' Has no initializer, so a new Report has FileName Nothing until it is set; only the
		''' serialization callbacks replace Nothing with String.Empty.
		''' </summary>
		<DataMember(Name:="FileName", EmitDefaultValue:=False), DataField("file_name")> _
		Protected m_FileName As String
		<DataMember(Name:="LastDateRan", EmitDefaultValue:=False), DataField("lastran_date")> _
		Protected m_LastDateRan As DateTime
		<DataMember(Name:="NCCICarrierCode", EmitDefaultValue:=False), DataField("ncci_carrier_code")> _
		Protected m_NCCICarrierCode As String
		<DataMember(Name:="NextNumber", EmitDefaultValue:=False), DataField("nextnum")> _
		Protected m_NextNumber As Integer
		<DataMember(Name:="ReportDirectory", EmitDefaultValue:=False), DataField("report_directory")> _
		Protected m_ReportDirectory As String
		<DataMember(Name:="ReportingFequency", EmitDefaultValue:=False), DataField("dmvfrequency_id")> _
		Protected m_ReportingFequency As Integer
		<DataMember(Name:="StateAbbreviation", EmitDefaultValue:=False), DataField("state_abbreviation")> _
		Protected m_StateAbbreviation As String = String.Empty
		<DataMember(Name:="StateId", EmitDefaultValue:=False), DataField("state_id", True)> _
		Protected m_StateId As Integer

		<NonSerialized()> _
		Private m_Children As Children(Of Report)

#End Region

#Region " Public Properties"
		Public Property Active() As Boolean
			Get
				Return m_Active
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_Active, value, "Active")
			End Set
		End Property
		Public Property CompanyStateId() As Integer
			Get
				Return m_CompanyStateId
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_CompanyStateId, value, "CompanyStateId")
			End Set
		End Property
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
				Me.SetFieldValue(Of String)(m_CompanyNameOverride, value, "CompanyNameOverride")
			End Set
		End Property
		Public Property CreateDebugFile() As Boolean
			Get
				Return m_CreateDebugFile
			End Get
			Set(value As Boolean)
				Me.SetFieldValue(Of Boolean)(m_CreateDebugFile, value, "CreateDebugFile")
			End Set
		End Property
		Public Property DataIndicatorTypeId() As Byte
			Get
				Return m_DataIndicatorTypeId
			End Get
			Set(value As Byte)
				Me.SetFieldValue(Of Byte)(m_DataIndicatorTypeId, value, "DataIndicatorTypeId")
			End Set
		End Property
		Public Property DataModeTypeId() As Byte
			Get
				Return m_DataModeTypeId
			End Get
			Set(value As Byte)
				Me.SetFieldValue(Of Byte)(m_DataModeTypeId, value, "DataModeTypeId")
			End Set
		End Property
		Public Property EndingDate() As DateTime
			Get
				Return m_EndingDate
			End Get
			Set(ByVal Value As DateTime)
				Me.SetFieldValue(Of DateTime)(m_EndingDate, value, "EndingDate")
			End Set
		End Property
		Public Property FileName() As String
			Get
				Return m_FileName
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_FileName, value, "FileName")
			End Set
		End Property
		Public Property LastDateRan() As DateTime
			Get
				Return m_LastDateRan
			End Get
			Set(value As DateTime)
				Me.SetFieldValue(Of DateTime)(m_LastDateRan, value, "LastDateRan")
			End Set
		End Property
		Public Property NCCICarrierCode() As String
			Get
				Return m_NCCICarrierCode
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_NCCICarrierCode, value, "NCCICarrierCode")
			End Set
		End Property
		Public Property NextNumber() As Integer
			Get
				Return m_NextNumber
			End Get
			Set(ByVal Value As Integer)
				Me.SetFieldValue(Of Integer)(m_NextNumber, value, "NextNum")
			End Set
		End Property
		Public Property ReportDirectory() As String
			Get
				Return m_ReportDirectory
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_ReportDirectory, value, "ReportDirectory")
			End Set
		End Property
		Public Property ReportingFequency() As Integer
			Get
				Return m_ReportingFequency
			End Get
			Set(value As Integer)
				Me.SetFieldValue(Of Integer)(m_ReportingFequency, value, "ReportingFequency")
			End Set
		End Property
		Public Property StateAbbreviation() As String
			Get
				Return m_StateAbbreviation
			End Get
			Set(value As String)
				Me.SetFieldValue(Of String)(m_StateAbbreviation, value, "StateAbbreviation")
			End Set
		End Property
		Public ReadOnly Property StateId() As Integer
			Get
				Return m_StateId
			End Get
		End Property

		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of Report)(MyBase.Children)
				End If
				Return m_Children
			End Get
		End Property
#End Region

		''' <summary>
		''' Sets FileName, NCCICarrierCode, ReportDirectory and StateAbbreviation to Nothing when
		''' they are empty or whitespace, so they are omitted; CompanyNameOverride is not included.
		''' The three callbacks list the same four fields, so a field nulled here is restored after
		''' writing.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
			If String.IsNullOrWhiteSpace(m_NCCICarrierCode) Then m_NCCICarrierCode = Nothing
			If String.IsNullOrWhiteSpace(m_ReportDirectory) Then m_ReportDirectory = Nothing
			If String.IsNullOrWhiteSpace(m_StateAbbreviation) Then m_StateAbbreviation = Nothing
		End Sub

		''' <summary>
		''' Restores String.Empty on each field that OnSerializingMethod may have nulled; for
		''' example, a ReportDirectory of " " ends as String.Empty.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_FileName Is Nothing Then m_FileName = String.Empty
			If m_NCCICarrierCode Is Nothing Then m_NCCICarrierCode = String.Empty
			If m_ReportDirectory Is Nothing Then m_ReportDirectory = String.Empty
			If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
		End Sub

		''' <summary>
		''' Turns any of the four string fields missing from the payload into String.Empty, so
		''' m_NCCICarrierCode and m_ReportDirectory, which have no initializer, are not Nothing
		''' after reading.
		''' </summary>
		<OnDeserialized()> Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_FileName Is Nothing Then m_FileName = String.Empty
			If m_NCCICarrierCode Is Nothing Then m_NCCICarrierCode = String.Empty
			If m_ReportDirectory Is Nothing Then m_ReportDirectory = String.Empty
			If m_StateAbbreviation Is Nothing Then m_StateAbbreviation = String.Empty
		End Sub

	End Class

End Namespace
