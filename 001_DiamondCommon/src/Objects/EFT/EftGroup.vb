' Holds the settings of one EFT group as a serializable record: export file location, name and
' extension, filename suffix options, entry-date rules for weekends and holidays, and
' record-format switches. Each private field carries a DataField name next to its DataMember name.
' Each public property reads its field directly and writes through an inherited helper that
' receives the field and the property name (SetFieldValue, or SetFieldValue2 for CompanyName).
' Three serialization hooks work around EmitDefaultValue:=False: before writing, blank strings
' become Nothing so they are left out, and after writing or reading, Nothing strings become
' String.Empty, so none of those fields is left as Nothing after either step.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.EFT

	''' <summary>
	''' Only fields marked DataMember are in the data contract, and they travel under the Name given
	''' there rather than the field name. A field can be renamed without changing the serialized
	''' form, but changing a Name or the contract namespace does change it. The DataTable and
	''' DataLoader arguments name Connection_Company and EftGroup, and DataTable repeats
	''' eftgroup_id, the same name as the GroupId field's DataField.
	''' </summary>
	<Serializable()> _
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "EftGroup", "eftgroup_id", "eftgroup_id")> _
	<DataLoader("Connection_Company", "EftGroup")> _
	Public Class EftGroup
        Inherits InsObject

#Region "Constructor"
        ''' <summary>
        ''' Objects made with New get the field initializers: every string except CompanyName starts
        ''' as String.Empty, and the two delimiters start as "-" and " ".
        ''' </summary>
        Public Sub New()

        End Sub
#End Region

#Region "Private Member Variables"

		''' <summary>
		''' Integer, Boolean and Byte fields with EmitDefaultValue:=False are not written when they
		''' are 0 or False, and a reader that finds them absent leaves them at 0 or False, so zero
		''' and unset look the same in the serialized form.
		''' </summary>
		<DataField("eftgroup_id")> _
		<DataMember(Name:="GroupId", EmitDefaultValue:=False)> _
		Private m_GroupId As Integer

		<DataField("description")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Private m_Description As String = String.Empty

		<DataField("use_date_filename")> _
		<DataMember(Name:="UseDateFilename", EmitDefaultValue:=False)> _
		Private m_UseDateFilename As Boolean

		<DataField("export_path")> _
		<DataMember(Name:="ExportPath", EmitDefaultValue:=False)> _
		Private m_ExportPath As String = String.Empty

		<DataField("export_extension")> _
		<DataMember(Name:="ExportExtension", EmitDefaultValue:=False)> _
		Private m_ExportExtension As String = String.Empty

		<DataField("export_filename")> _
		<DataMember(Name:="ExportFilename", EmitDefaultValue:=False)> _
		Private m_ExportFilename As String = String.Empty

		<DataField("company_dll")> _
		<DataMember(Name:="CompanyDll", EmitDefaultValue:=False)> _
		Private m_CompanyDll As String = String.Empty

		<DataField("entry_description")> _
		<DataMember(Name:="EntryDescription", EmitDefaultValue:=False)> _
		Private m_EntryDescription As String = String.Empty

		<DataField("company_data")> _
		<DataMember(Name:="CompanyData", EmitDefaultValue:=False)> _
		Private m_CompanyData As String = String.Empty

		<DataField("precedingdigit_taxnum")> _
		<DataMember(Name:="PrecedingDigitTaxNum", EmitDefaultValue:=False)> _
		Private m_PrecedingDigitTaxNum As Integer

		<DataField("effective_entry_days")> _
		<DataMember(Name:="EffectiveEntryDays", EmitDefaultValue:=False)> _
		Private m_EffectiveEntryDays As Integer

		''' <summary>
		''' Backs the obsolete UseForAgencyCommissions property, whose Obsolete message sends
		''' callers to EFTGroupType; the two fields are stored and set independently here.
		''' </summary>
		<DataField("agencycommissions")> _
		<DataMember(Name:="UseForAgencyCommissions", EmitDefaultValue:=False)> _
		Private m_UseForAgencyCommissions As Boolean

		''' <summary>
		''' A Byte, so values run from 0 to 255, and 0 is neither written nor distinguishable from
		''' absent.
		''' </summary>
		<DataField("eftgrouptype_id")> _
		<DataMember(Name:="EFTGroupType", EmitDefaultValue:=False)> _
		Private m_EFTGroupType As Byte

		<DataField("eftgrouptype_dscr", True)> _
		<DataMember(Name:="EFTGroupTypeDescription", EmitDefaultValue:=False)> _
		Private m_EFTGroupTypeDescription As String = String.Empty

		<DataField("CTX_Format")> _
		<DataMember(Name:="CTXFormat", EmitDefaultValue:=False)> _
		Private m_CTXFormat As Boolean

		<DataField("TEL_Format")> _
		<DataMember(Name:="TELFormat", EmitDefaultValue:=False)> _
		Private m_TELFormat As Boolean

		<DataField("separate_files_per_format")> _
		<DataMember(Name:="SeparateFilesPerFormat", EmitDefaultValue:=False)> _
		Private m_SeparateFilesPerFormat As Boolean

		<DataField("separate_files_for_credits_debits")> _
		<DataMember(Name:="SeparateFilesForCreditsAndDebits", EmitDefaultValue:=False)> _
		Private m_SeparateFilesForCreditsAndDebits As Boolean

		<DataField("agencyeft_effective_entry_days")> _
		<DataMember(Name:="AgencyEFTEffectiveEntryDays", EmitDefaultValue:=False)> _
		Private m_AgencyEFTEffectiveEntryDays As Integer

		<DataField("immediate_origin", False)> _
		<DataMember(Name:="ImmediateOrigin", EmitDefaultValue:=False)> _
		Private m_ImmediateOrigin As String = String.Empty

		<DataField("company_identifier", False)> _
		<DataMember(Name:="CompanyIdentifier", EmitDefaultValue:=False)> _
		Private m_CompanyIdentifier As String = String.Empty

		<DataField("append_file_count_to_filename")> _
		<DataMember(Name:="AppendFileCountToFilename", EmitDefaultValue:=False)> _
		Private m_AppendFileCountToFilename As Boolean

		<DataField("append_file_count_to_filename_delimiter")> _
		<DataMember(Name:="AppendFileCountToFilenameDelimiter", EmitDefaultValue:=False)> _
		Private m_AppendFileCountToFilenameDelimiter As String = "-"

		<DataField("append_system_date_to_filename")> _
		<DataMember(Name:="AppendSystemDateToFilename", EmitDefaultValue:=False)> _
		Private m_AppendSystemDateToFilename As Boolean

		<DataField("append_system_date_to_filename_delimiter")> _
		<DataMember(Name:="AppendSystemDateToFilenameDelimiter", EmitDefaultValue:=False)> _
		Private m_AppendSystemDateToFilenameDelimiter As String = " "

		<DataField("reference_code", False)> _
		<DataMember(Name:="ReferenceCode", EmitDefaultValue:=False)> _
		Private m_ReferenceCode As String = String.Empty

		''' <summary>
		''' Unlike the other strings, this field is Protected and has no initializer. It is
		''' therefore Nothing on a new object until it is set or a serialization hook turns it into
		''' String.Empty, and a derived class can write it directly without going through the
		''' property setter.
		''' </summary>
		<DataField("company_name")> _
		<DataMember(Name:="CompanyName", EmitDefaultValue:=False)> _
		Protected m_CompanyName As String

		<DataField("allow_effective_entry_date_on_saturday")>
		<DataMember(Name:="AllowEffectiveEntryDateOnSaturday", EmitDefaultValue:=False)>
		Private m_AllowEffectiveEntryDateOnSaturday As Boolean

		<DataField("allow_effective_entry_date_on_sunday")>
		<DataMember(Name:="AllowEffectiveEntryDateOnSunday", EmitDefaultValue:=False)>
		Private m_AllowEffectiveEntryDateOnSunday As Boolean

		''' <summary>
		''' Starts at 0, and no range is enforced here, so negative values are accepted as they are.
		''' </summary>
		<DataField("maximum_payments_per_file")>
		<DataMember(Name:="MaximumPaymentsPerFile", EmitDefaultValue:=False)>
		Private m_MaximumPaymentsPerFile As Integer

		<DataField("allow_effective_entry_date_on_monday")>
		<DataMember(Name:="AllowEffectiveEntryDateOnMonday", EmitDefaultValue:=False)>
		Private m_AllowEffectiveEntryDateOnMonday As Boolean

		<DataField("use_ccd_format")>
		<DataMember(Name:="UseCCDFormat", EmitDefaultValue:=False)>
		Private m_UseCCDFormat As Boolean

		<DataField("use_addenda_record")>
		<DataMember(Name:="UseAddendaRecord", EmitDefaultValue:=False)>
		Private m_UseAddendaRecord As Boolean

		<DataField("use_bulk_agency_payments")>
		<DataMember(Name:="UseBulkAgencyPayments", EmitDefaultValue:=False)>
		Private m_UseBulkAgencyPayments As Boolean

		<DataField("allow_effective_entry_date_on_bank_holiday")>
		<DataMember(Name:="AllowEffectiveEntryDateOnBankHoliday", EmitDefaultValue:=False)>
		Private m_AllowEffectiveEntryDateOnBankHoliday As Boolean

#End Region

#Region "Public Properties"

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property GroupId() As Integer
			Get
				Return Me.m_GroupId
			End Get
			Set(ByVal value As Integer)
				' Writes go through the inherited SetFieldValue with the field, the new value and
				' the property name as a literal string. The compiler does not check that string
				' against the property, so renaming a property means updating the string too;
				' every setter here follows this pattern except CompanyName.
				SetFieldValue(Of Integer)(Me.m_GroupId, value, "GroupId")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property Description() As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_Description, value, "Description")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property UseDateFilename() As Boolean
			Get
				Return Me.m_UseDateFilename
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_UseDateFilename, value, "UseDateFilename")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property ExportPath() As String
			Get
				Return Me.m_ExportPath
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_ExportPath, value, "ExportPath")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property ExportExtension() As String
			Get
				Return Me.m_ExportExtension
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_ExportExtension, value, "ExportExtension")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property ExportFilename() As String
			Get
				Return Me.m_ExportFilename
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_ExportFilename, value, "ExportFilename")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property CompanyDll() As String
			Get
				Return Me.m_CompanyDll
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_CompanyDll, value, "CompanyDll")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property EntryDescription() As String
			Get
				Return Me.m_EntryDescription
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_EntryDescription, value, "EntryDescription")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property CompanyData() As String
			Get
				Return Me.m_CompanyData
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_CompanyData, value, "CompanyData")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property PrecedingDigitTaxNum() As Integer
			Get
				Return Me.m_PrecedingDigitTaxNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(Me.m_PrecedingDigitTaxNum, value, "PrecedingDigitTaxNum")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property EffectiveEntryDays() As Integer
			Get
				Return Me.m_EffectiveEntryDays
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(Me.m_EffectiveEntryDays, value, "EffectiveEntryDays")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		<Obsolete("Use the EFTGroupType property instead.  EFTGroupType = DCE.EFT.EFTGroupType.AgencyCommissions.  This property will be removed from the system in the 528 release.")> _
		Public Property UseForAgencyCommissions() As Boolean
			Get
				Return Me.m_UseForAgencyCommissions
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_UseForAgencyCommissions, value, "UseForAgencyCommissions")
			End Set
		End Property

		''' <summary>
		''' Stored as a bare Byte code; this class attaches no meaning to its values and does not
		''' derive EFTGroupTypeDescription from it.
		''' </summary>
		Public Property EFTGroupType() As Byte
			Get
				Return Me.m_EFTGroupType
			End Get
			Set(value As Byte)
				SetFieldValue(Of Byte)(Me.m_EFTGroupType, value, "EFTGroupType")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property EFTGroupTypeDescription() As String
			Get
				Return Me.m_EFTGroupTypeDescription
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_EFTGroupTypeDescription, value, "EFTGroupTypeDescription")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property CTXFormat() As Boolean
			Get
				Return Me.m_CTXFormat
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_CTXFormat, value, "CTXFormat")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property TELFormat() As Boolean
			Get
				Return Me.m_TELFormat
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_TELFormat, value, "TELFormat")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property SeparateFilesPerFormat() As Boolean
			Get
				Return Me.m_SeparateFilesPerFormat
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_SeparateFilesPerFormat, value, "SeparateFilesPerFormat")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property SeparateFilesForCreditsAndDebits() As Boolean
			Get
				Return Me.m_SeparateFilesForCreditsAndDebits
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_SeparateFilesForCreditsAndDebits, value, "SeparateFilesForCreditsAndDebits")
			End Set
		End Property

		''' <summary>
		''' Gets or sets the field value.
		''' </summary>
		Public Property AgencyEFTEffectiveEntryDays() As Integer
			Get
				Return Me.m_AgencyEFTEffectiveEntryDays
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(Me.m_AgencyEFTEffectiveEntryDays, value, "AgencyEFTEffectiveEntryDays")
			End Set
		End Property

		Public Property ImmediateOrigin() As String
			Get
				Return Me.m_ImmediateOrigin
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_ImmediateOrigin, value, "ImmediateOrigin")
			End Set
		End Property

		Public Property CompanyIdentifier() As String
			Get
				Return Me.m_CompanyIdentifier
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_CompanyIdentifier, value, "CompanyIdentifier")
			End Set
		End Property

		Public Property AppendFileCountToFilename() As Boolean
			Get
				Return Me.m_AppendFileCountToFilename
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_AppendFileCountToFilename, value, "AppendFileCountToFilename")
			End Set
		End Property

		''' <summary>
		''' DefaultValue is descriptive metadata only and does not set anything; the "-" an object
		''' starts with comes from the field initializer.
		''' </summary>
		<ComponentModel.DefaultValue("-")>
		Public Property AppendFileCountToFilenameDelimiter() As String
			Get
				Return Me.m_AppendFileCountToFilenameDelimiter
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_AppendFileCountToFilenameDelimiter, value, "AppendFileCountToFilenameDelimiter")
			End Set
		End Property

		Public Property AppendSystemDateToFilename() As Boolean
			Get
				Return Me.m_AppendSystemDateToFilename
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_AppendSystemDateToFilename, value, "AppendSystemDateToFilename")
			End Set
		End Property

		''' <summary>
		''' As with the count delimiter, the attribute only describes the " " default, which the
		''' field initializer supplies.
		''' </summary>
		<ComponentModel.DefaultValue(" ")>
		Public Property AppendSystemDateToFilenameDelimiter() As String
			Get
				Return Me.m_AppendSystemDateToFilenameDelimiter
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_AppendSystemDateToFilenameDelimiter, value, "AppendSystemDateToFilenameDelimiter")
			End Set
		End Property

		Public Property ReferenceCode() As String
			Get
				Return Me.m_ReferenceCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(Me.m_ReferenceCode, value, "ReferenceCode")
			End Set
		End Property

		Public Property CompanyName() As String
			Get
				Return Me.m_CompanyName
			End Get
			Set(value As String)
				' CompanyName alone is written through SetFieldValue2 rather than SetFieldValue,
				' so a change to this setter should keep that call distinct from the others.
				SetFieldValue2(Of String)(Me.m_CompanyName, value, "CompanyName")
			End Set
		End Property

		Public Property AllowEffectiveEntryDateOnSaturday() As Boolean
			Get
				Return m_AllowEffectiveEntryDateOnSaturday
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_AllowEffectiveEntryDateOnSaturday, value, "AllowEffectiveEntryDateOnSaturday")
			End Set
		End Property

		Public Property AllowEffectiveEntryDateOnSunday() As Boolean
			Get
				Return m_AllowEffectiveEntryDateOnSunday
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_AllowEffectiveEntryDateOnSunday, value, "AllowEffectiveEntryDateOnSunday")
			End Set
		End Property

		Public Property MaximumPaymentsPerFile() As Integer
			Get
				Return m_MaximumPaymentsPerFile
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(Me.m_MaximumPaymentsPerFile, value, "MaximumPaymentsPerFile")
			End Set
		End Property

		Public Property AllowEffectiveEntryDateOnMonday() As Boolean
			Get
				Return m_AllowEffectiveEntryDateOnMonday
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_AllowEffectiveEntryDateOnMonday, value, "AllowEffectiveEntryDateOnMonday")
			End Set
		End Property

		Public Property UseCCDFormat() As Boolean
			Get
				Return m_UseCCDFormat
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_UseCCDFormat, value, "UseCCDFormat")
			End Set
		End Property

		Public Property UseAddendaRecord() As Boolean
			Get
				Return Me.m_UseAddendaRecord
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_UseAddendaRecord, value, "UseAddendaRecord")
			End Set
		End Property

		Public Property UseBulkAgencyPayments() As Boolean
			Get
				Return Me.m_UseBulkAgencyPayments
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_UseBulkAgencyPayments, value, "UseBulkAgencyPayments")
			End Set
		End Property

		Public Property AllowEffectiveEntryDateOnBankHoliday() As Boolean
			Get
				Return m_AllowEffectiveEntryDateOnBankHoliday
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(Me.m_AllowEffectiveEntryDateOnBankHoliday, value, "AllowEffectiveEntryDateOnBankHoliday")
			End Set
		End Property

#End Region

		''' <summary>
		''' Runs just before the object is written. Because EmitDefaultValue:=False leaves out a
		''' Nothing string, setting blank strings to Nothing keeps them out of the output: for
		''' example, ExportExtension = "  " becomes Nothing and no ExportExtension member is
		''' written, while ".txt" is left alone and written. These changes are made on the live
		''' object, and OnSerializedMethod undoes them afterwards.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
			If String.IsNullOrWhiteSpace(m_ExportPath) Then m_ExportPath = Nothing
			If String.IsNullOrWhiteSpace(m_ExportExtension) Then m_ExportExtension = Nothing
			If String.IsNullOrWhiteSpace(m_ExportFilename) Then m_ExportFilename = Nothing
			If String.IsNullOrWhiteSpace(m_CompanyDll) Then m_CompanyDll = Nothing
			If String.IsNullOrWhiteSpace(m_EntryDescription) Then m_EntryDescription = Nothing
			If String.IsNullOrWhiteSpace(m_CompanyData) Then m_CompanyData = Nothing
			If String.IsNullOrWhiteSpace(m_EFTGroupTypeDescription) Then m_EFTGroupTypeDescription = Nothing
			If String.IsNullOrWhiteSpace(m_ImmediateOrigin) Then m_ImmediateOrigin = Nothing
			If String.IsNullOrWhiteSpace(m_CompanyIdentifier) Then m_CompanyIdentifier = Nothing
			If String.IsNullOrWhiteSpace(m_ReferenceCode) Then m_ReferenceCode = Nothing
			' CompanyName may already be Nothing because it has no initializer; IsNullOrWhiteSpace
			' returns True for Nothing, so it simply stays Nothing and is left out.
			If String.IsNullOrWhiteSpace(m_CompanyName) Then m_CompanyName = Nothing
            ' IsNullOrEmpty keeps the default single-space delimiter, so only an empty one is
            ' dropped from the output.
            If String.IsNullOrEmpty(m_AppendSystemDateToFilenameDelimiter) Then m_AppendSystemDateToFilenameDelimiter = Nothing
            ' A file-count delimiter that is empty or only whitespace is left out here, so a
            ' reader of that output ends up with String.Empty from OnDeserializedMethod rather
            ' than the "-" default.
            If String.IsNullOrWhiteSpace(m_AppendFileCountToFilenameDelimiter) Then m_AppendFileCountToFilenameDelimiter = Nothing
		End Sub
		''' <summary>
		''' Puts String.Empty back once writing ends, so callers do not see the Nothing left by
		''' OnSerializingMethod. A whitespace-only value is not restored: a " " file-count delimiter reads back
		''' as an empty string after the object has been serialized. If serialization throws
		''' partway, this hook does not run and those fields stay Nothing.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
			If m_ExportExtension Is Nothing Then m_ExportExtension = String.Empty
			If m_ExportFilename Is Nothing Then m_ExportFilename = String.Empty
			If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
			If m_EntryDescription Is Nothing Then m_EntryDescription = String.Empty
			If m_CompanyData Is Nothing Then m_CompanyData = String.Empty
			If m_EFTGroupTypeDescription Is Nothing Then m_EFTGroupTypeDescription = String.Empty
			If m_ImmediateOrigin Is Nothing Then m_ImmediateOrigin = String.Empty
			If m_CompanyIdentifier Is Nothing Then m_CompanyIdentifier = String.Empty
			If m_ReferenceCode Is Nothing Then m_ReferenceCode = String.Empty
			' This also turns a CompanyName that was Nothing before writing into String.Empty, so
			' serializing a freshly created object changes what CompanyName returns from Nothing
			' to "".
			If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_AppendSystemDateToFilenameDelimiter Is Nothing Then m_AppendSystemDateToFilenameDelimiter = String.Empty
            If m_AppendFileCountToFilenameDelimiter Is Nothing Then m_AppendFileCountToFilenameDelimiter = String.Empty
		End Sub

		''' <summary>
		''' Runs after reading. DataContractSerializer neither calls the constructor nor runs field
		''' initializers, so strings absent from the input stay Nothing, and each one is set to
		''' String.Empty here. For example, input carrying only GroupId yields Description = "" and
		''' both delimiters = "" instead of "-" and " ". Numbers and Booleans need no step, since
		''' absent ones are already 0 or False.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Description Is Nothing Then m_Description = String.Empty
			If m_ExportPath Is Nothing Then m_ExportPath = String.Empty
			If m_ExportExtension Is Nothing Then m_ExportExtension = String.Empty
			If m_ExportFilename Is Nothing Then m_ExportFilename = String.Empty
			If m_CompanyDll Is Nothing Then m_CompanyDll = String.Empty
			If m_EntryDescription Is Nothing Then m_EntryDescription = String.Empty
			If m_CompanyData Is Nothing Then m_CompanyData = String.Empty
			If m_EFTGroupTypeDescription Is Nothing Then m_EFTGroupTypeDescription = String.Empty
			If m_ImmediateOrigin Is Nothing Then m_ImmediateOrigin = String.Empty
			If m_CompanyIdentifier Is Nothing Then m_CompanyIdentifier = String.Empty
			If m_ReferenceCode Is Nothing Then m_ReferenceCode = String.Empty
			If m_CompanyName Is Nothing Then m_CompanyName = String.Empty
            If m_AppendSystemDateToFilenameDelimiter Is Nothing Then m_AppendSystemDateToFilenameDelimiter = String.Empty
            If m_AppendFileCountToFilenameDelimiter Is Nothing Then m_AppendFileCountToFilenameDelimiter = String.Empty
		End Sub

	End Class

End Namespace
