Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.EARS

	''' <summary>
	''' Represents the data found in the EARSImportData table in the database.
	''' </summary>
	<Serializable()> _
	<System.Runtime.Serialization.DataContractAttribute(Name:="EARSImportData", Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<Diamond.Common.Attributes.DataTable("Connection_Company", "EARSImportData", "", New String() {"earsactivityhistory_id", "earsimportdata_num"})> _
	<DataFieldMissing("added_date")> _
	Public Class ImportData
		Inherits InsPolicyObject

#Region " Protected Member Variables "
		''' <summary>
		''' With EmitDefaultValue:=False, an Int32 of 0, a Boolean of False or a Date equal to
		''' Date.MinValue is omitted from the payload. Each reads back as that same default, so
		''' these members need no handling in the serialization callbacks.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="ActivityHistoryId", EmitDefaultValue:=False), DataField("earsactivityhistory_id")> _
		Protected m_ActivityHistoryId As Int32

		''' <summary>
		''' Applied has a data member but no DataField, so it travels through services but has no
		''' column in EARSImportData.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="Applied", EmitDefaultValue:=False)> _
		Protected m_Applied As Boolean

		<System.Runtime.Serialization.DataMemberAttribute(Name:="AppliedImageNumber", EmitDefaultValue:=False), DataField("appliedimage_num")> _
		Protected m_AppliedImageNumber As Int32

		<System.Runtime.Serialization.DataMemberAttribute(Name:="UnitNumber", EmitDefaultValue:=False), DataField("unit_num")> _
		Protected m_UnitNumber As Int32

		<System.Runtime.Serialization.DataMemberAttribute(Name:="BirthDate", EmitDefaultValue:=False), DataField("birth_date")> _
		Protected m_BirthDate As Date

		<System.Runtime.Serialization.DataMemberAttribute(Name:="CommercialLicenseIndicator", EmitDefaultValue:=False), DataField("cdl_license_indicator")> _
		Protected m_CommercialLicenseIndicator As Boolean

		<System.Runtime.Serialization.DataMemberAttribute(Name:="CommercialLicenseStatus", EmitDefaultValue:=False), DataField("cdl_license_status")> _
		Protected m_CommercialLicenseStatus As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="City", EmitDefaultValue:=False), DataField("city")> _
		Protected m_City As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="CustomerCode", EmitDefaultValue:=False), DataField("customer_code")> _
		Protected m_CustomerCode As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="EARSImportDataStatusTypeId", EmitDefaultValue:=False), DataField("earsimportdatastatustype_id")> _
		Protected m_EARSImportDataStatusTypeId As Int32

		<System.Runtime.Serialization.DataMemberAttribute(Name:="FirstName", EmitDefaultValue:=False), DataField("first_name")> _
		Protected m_FirstName As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="Gender", EmitDefaultValue:=False), DataField("gender")> _
		Protected m_Gender As String

		''' <summary>
		''' ImportDataRecordNumber maps to earsimportdata_num. The class's DataTable attribute lists
		''' that column together with earsactivityhistory_id, the column behind ActivityHistoryId.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="ImportDataRecordNumber", EmitDefaultValue:=False), DataField("earsimportdata_num")> _
		Protected m_ImportDataRecordNumber As Int32

		<System.Runtime.Serialization.DataMemberAttribute(Name:="IncidentDescription", EmitDefaultValue:=False), DataField("incident_dscr")> _
		Protected m_IncidentDescription As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="IncidentEndDate", EmitDefaultValue:=False), DataField("incident_end_date")> _
		Protected m_IncidentEndDate As Date

		''' <summary>
		''' IncidentPoints is held as text, so a blank value is dropped on serialization like any
		''' other string instead of being sent as 0.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="IncidentPoints", EmitDefaultValue:=False), DataField("incident_points")> _
		Protected m_IncidentPoints As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="IncidentResult", EmitDefaultValue:=False), DataField("incident_result")> _
		Protected m_IncidentResult As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="IncidentStartDate", EmitDefaultValue:=False), DataField("incident_start_date")> _
		Protected m_IncidentStartDate As Date

		<System.Runtime.Serialization.DataMemberAttribute(Name:="LastName", EmitDefaultValue:=False), DataField("last_name")> _
		Protected m_LastName As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="LicenseClass", EmitDefaultValue:=False), DataField("license_class")> _
		Protected m_LicenseClass As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="LicenseExpirationDate", EmitDefaultValue:=False), DataField("license_exp_date")> _
		Protected m_LicenseExpirationDate As Date

		<System.Runtime.Serialization.DataMemberAttribute(Name:="LicenseIssueDate", EmitDefaultValue:=False), DataField("license_issue_date")> _
		Protected m_LicenseIssueDate As Date

		<System.Runtime.Serialization.DataMemberAttribute(Name:="LicenseNumber", EmitDefaultValue:=False), DataField("license_number")> _
		Protected m_LicenseNumber As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="LicenseState", EmitDefaultValue:=False), DataField("license_state")> _
		Protected m_LicenseState As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="LicenseType", EmitDefaultValue:=False), DataField("license_type")> _
		Protected m_LicenseType As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="MiddleName", EmitDefaultValue:=False), DataField("middle_name")> _
		Protected m_MiddleName As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="PersonalLicenseStatus", EmitDefaultValue:=False), DataField("personal_license_status")> _
		Protected m_PersonalLicenseStatus As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyExpirationDate", EmitDefaultValue:=False), DataField("policy_exp_date")> _
		Protected m_PolicyExpirationDate As Date

		<System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyNumber", EmitDefaultValue:=False), DataField("policy_number")> _
		Protected m_PolicyNumber As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="Quoteback", EmitDefaultValue:=False), DataField("quoteback")> _
		Protected m_Quoteback As String

		''' <summary>
		''' ShouldApply likewise has no DataField and exists only in the serialized form and in
		''' memory.
		''' </summary>
		<System.Runtime.Serialization.DataMemberAttribute(Name:="ShouldApply", EmitDefaultValue:=False)> _
		Protected m_ShouldApply As Boolean

		<System.Runtime.Serialization.DataMemberAttribute(Name:="State", EmitDefaultValue:=False), DataField("address_state")> _
		Protected m_State As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="StateNationalCode", EmitDefaultValue:=False), DataField("state_national_code")> _
		Protected m_StateNationalCode As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="StreetAddress", EmitDefaultValue:=False), DataField("street_address")> _
		Protected m_StreetAddress As String

		<System.Runtime.Serialization.DataMemberAttribute(Name:="ViolationNumber", EmitDefaultValue:=False), DataField("violation_num")> _
		Protected m_ViolationNumber As Int32

		<System.Runtime.Serialization.DataMemberAttribute(Name:="ZipCode", EmitDefaultValue:=False), DataField("zip")> _
		Protected m_ZipCode As String

#End Region

		''' <summary>
		''' Creates a new instance of the ImportData class.
		''' </summary>
		Public Sub New()
			' No String field is initialised in this class's constructor, so on a new instance
			' they hold Nothing until they are set or the object passes through serialization.
			MyBase.New()
		End Sub

#Region " Public Properties "
		''' <summary>
		''' Gets or sets the EARS Activity History Id.
		''' </summary>
		''' <value>The EARS Activity History Id.</value>
		''' <returns>The EARS Activity History Id.</returns>
		Public Property ActivityHistoryId() As Int32
			Get
				Return Me.m_ActivityHistoryId
			End Get
			Set(ByVal value As Int32)
				' Every setter goes through SetFieldValue and passes its own property name as
				' text. Keep that text in step with the property name if the property is renamed.
				Me.SetFieldValue(Of Int32)(Me.m_ActivityHistoryId, value, "ActivityHistoryId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Applied flag.
		''' </summary>
		''' <value>The Applied flag.</value>
		''' <returns>The Applied flag.</returns>
		Public Property Applied() As Boolean
			Get
				Return Me.m_Applied
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(Me.m_Applied, value, "Applied", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Applied Image Number.
		''' </summary>
		''' <value>The Applied Image Number.</value>
		''' <returns>The Applied Image Number.</returns>
		Public Property AppliedImageNumber() As Int32
			Get
				Return Me.m_AppliedImageNumber
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue(Of Int32)(Me.m_AppliedImageNumber, value, "AppliedImageNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Unit Number.
		''' </summary>
		''' <value>The Unit Number.</value>
		''' <returns>The Unit Number.</returns>
		Public Property UnitNumber() As Int32
			Get
				Return Me.m_UnitNumber
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue(Of Int32)(Me.m_UnitNumber, value, "UnitNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Birth Date.
		''' </summary>
		''' <value>The Birth Date.</value>
		''' <returns>The Birth Date.</returns>
		Public Property BirthDate() As Date
			Get
				Return Me.m_BirthDate
			End Get
			Set(ByVal value As Date)
				Me.SetFieldValue(Of Date)(Me.m_BirthDate, value, "BirthDate", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Commercial License Indicator.
		''' </summary>
		''' <value>The Commercial License Indicator.</value>
		''' <returns>The Commercial License Indicator.</returns>
		Public Property CommercialLicenseIndicator() As Boolean
			Get
				Return Me.m_CommercialLicenseIndicator
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(Me.m_CommercialLicenseIndicator, value, "CommercialLicenseIndicator", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Commercial License Status.
		''' </summary>
		''' <value>The Commercial License Status.</value>
		''' <returns>The Commercial License Status.</returns>
		Public Property CommercialLicenseStatus() As String
			Get
				Return Me.m_CommercialLicenseStatus
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_CommercialLicenseStatus, value, "CommercialLicenseStatus", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the City.
		''' </summary>
		''' <value>The City.</value>
		''' <returns>The City.</returns>
		Public Property City() As String
			Get
				Return Me.m_City
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_City, value, "City", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Customer Code.
		''' </summary>
		''' <value>The Customer Code.</value>
		''' <returns>The Customer Code.</returns>
		Public Property CustomerCode() As String
			Get
				Return Me.m_CustomerCode
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_CustomerCode, value, "CustomerCode", True)
			End Set
		End Property

		''' <summary>
		''' Gets the Display Name.
		''' </summary>
		''' <value>The Display Name.</value>
		''' <returns>The Display Name.</returns>
		Public ReadOnly Property DisplayName() As String
			Get
				' Parts are appended trimmed and separated by a single space, so "Ann", "B" and
				' "Lee" give "Ann B Lee".
				Dim builder As New Text.StringBuilder
				' A whitespace-only part passes the SafeLength test but adds nothing after Trim.
				If FirstName.SafeLength > 0 Then
					builder.Append(FirstName.Trim())
				End If
				If MiddleName.SafeLength > 0 Then
					If builder.Length > 0 AndAlso MiddleName.Trim().Length > 0 Then builder.Append(" ")
					builder.Append(MiddleName.Trim())
				End If
				If LastName.SafeLength > 0 Then
					If builder.Length > 0 AndAlso LastName.Trim().Length > 0 Then builder.Append(" ")
					builder.Append(LastName.Trim())
				End If
				' When no part contributes, the result is an empty string, never Nothing.
				Return builder.ToString()
			End Get
		End Property

		''' <summary>
		''' Gets or sets the EARS Import Data Status Type Id.
		''' </summary>
		''' <value>The EARS Import Data Status Type Id.</value>
		''' <returns>The EARS Import Data Status Type Id.</returns>
		Public Property EARSImportDataStatusTypeId() As Int32
			Get
				Return Me.m_EARSImportDataStatusTypeId
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue(Of Int32)(Me.m_EARSImportDataStatusTypeId, value, "EARSImportDataStatusTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the First Name.
		''' </summary>
		''' <value>The First Name.</value>
		''' <returns>The First Name.</returns>
		Public Property FirstName() As String
			Get
				Return Me.m_FirstName
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_FirstName, value, "FirstName", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Gender.
		''' </summary>
		''' <value>The Gender.</value>
		''' <returns>The Gender.</returns>
		Public Property Gender() As String
			Get
				Return Me.m_Gender
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_Gender, value, "Gender", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the EARS Import Data Record Number.
		''' </summary>
		''' <value>The EARS Import Data Record Number.</value>
		''' <returns>The EARS Import Data Record Number.</returns>
		Public Property ImportDataRecordNumber() As Int32
			Get
				Return Me.m_ImportDataRecordNumber
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue(Of Int32)(Me.m_ImportDataRecordNumber, value, "ImportDataRecordNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Incident Description.
		''' </summary>
		''' <value>The Incident Description.</value>
		''' <returns>The Incident Description.</returns>
		Public Property IncidentDescription() As String
			Get
				Return Me.m_IncidentDescription
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_IncidentDescription, value, "IncidentDescription", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Incident End Date.
		''' </summary>
		''' <value>The Incident End Date.</value>
		''' <returns>The Incident End Date.</returns>
		Public Property IncidentEndDate() As Date
			Get
				Return Me.m_IncidentEndDate
			End Get
			Set(ByVal value As Date)
				Me.SetFieldValue(Of Date)(Me.m_IncidentEndDate, value, "IncidentEndDate", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Incident Points.
		''' </summary>
		''' <value>The Incident Points.</value>
		''' <returns>The Incident Points.</returns>
		Public Property IncidentPoints() As String
			Get
				Return Me.m_IncidentPoints
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_IncidentPoints, value, "IncidentPoints", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Incident Result.
		''' </summary>
		''' <value>The Incident Result.</value>
		''' <returns>The Incident Result.</returns>
		Public Property IncidentResult() As String
			Get
				Return Me.m_IncidentResult
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_IncidentResult, value, "IncidentResult", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Incident Start Date.
		''' </summary>
		''' <value>The Incident Start Date.</value>
		''' <returns>The Incident Start Date.</returns>
		Public Property IncidentStartDate() As Date
			Get
				Return Me.m_IncidentStartDate
			End Get
			Set(ByVal value As Date)
				Me.SetFieldValue(Of Date)(Me.m_IncidentStartDate, value, "IncidentStartDate", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Last Name.
		''' </summary>
		''' <value>The Last Name.</value>
		''' <returns>The Last Name.</returns>
		Public Property LastName() As String
			Get
				Return Me.m_LastName
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_LastName, value, "LastName", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the License Class.
		''' </summary>
		''' <value>The License Class.</value>
		''' <returns>The License Class.</returns>
		Public Property LicenseClass() As String
			Get
				Return Me.m_LicenseClass
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_LicenseClass, value, "LicenseClass", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the License Expiration Date.
		''' </summary>
		''' <value>The License Expiration Date.</value>
		''' <returns>The License Expiration Date.</returns>
		Public Property LicenseExpirationDate() As Date
			Get
				Return Me.m_LicenseExpirationDate
			End Get
			Set(ByVal value As Date)
				Me.SetFieldValue(Of Date)(Me.m_LicenseExpirationDate, value, "LicenseExpirationDate", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the License Issue Date.
		''' </summary>
		''' <value>The License Issue Date.</value>
		''' <returns>The License Issue Date.</returns>
		Public Property LicenseIssueDate() As Date
			Get
				Return Me.m_LicenseIssueDate
			End Get
			Set(ByVal value As Date)
				Me.SetFieldValue(Of Date)(Me.m_LicenseIssueDate, value, "LicenseIssueDate", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the License Number.
		''' </summary>
		''' <value>The License Number.</value>
		''' <returns>The License Number.</returns>
		Public Property LicenseNumber() As String
			Get
				Return Me.m_LicenseNumber
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_LicenseNumber, value, "LicenseNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the License State.
		''' </summary>
		''' <value>The License State.</value>
		''' <returns>The License State.</returns>
		Public Property LicenseState() As String
			Get
				Return Me.m_LicenseState
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_LicenseState, value, "LicenseState", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the License Type.
		''' </summary>
		''' <value>The License Type.</value>
		''' <returns>The License Type.</returns>
		Public Property LicenseType() As String
			Get
				Return Me.m_LicenseType
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_LicenseType, value, "LicenseType", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Middle Name.
		''' </summary>
		''' <value>The Middle Name.</value>
		''' <returns>The Middle Name.</returns>
		Public Property MiddleName() As String
			Get
				Return Me.m_MiddleName
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_MiddleName, value, "MiddleName", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Personal License Status.
		''' </summary>
		''' <value>The Personal License Status.</value>
		''' <returns>The Personal License Status.</returns>
		Public Property PersonalLicenseStatus() As String
			Get
				Return Me.m_PersonalLicenseStatus
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_PersonalLicenseStatus, value, "PersonalLicenseStatus", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Policy Expiration Date.
		''' </summary>
		''' <value>The Policy Expiration Date.</value>
		''' <returns>The Policy Expiration Date.</returns>
		Public Property PolicyExpirationDate() As Date
			Get
				Return Me.m_PolicyExpirationDate
			End Get
			Set(ByVal value As Date)
				Me.SetFieldValue(Of Date)(Me.m_PolicyExpirationDate, value, "PolicyExpirationDate", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Policy Number.
		''' </summary>
		''' <value>The Policy Number.</value>
		''' <returns>The Policy Number.</returns>
		Public Property PolicyNumber() As String
			Get
				Return Me.m_PolicyNumber
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_PolicyNumber, value, "PolicyNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Quoteback.
		''' </summary>
		''' <value>The Quoteback.</value>
		''' <returns>The Quoteback.</returns>
		Public Property Quoteback() As String
			Get
				Return Me.m_Quoteback
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_Quoteback, value, "Quoteback", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Should Apply flag.
		''' </summary>
		''' <value>The Should Apply flag.</value>
		''' <returns>The Should Apply flag.</returns>
		Public Property ShouldApply() As Boolean
			Get
				Return Me.m_ShouldApply
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(Of Boolean)(Me.m_ShouldApply, value, "ShouldApply", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the State.
		''' </summary>
		''' <value>The State.</value>
		''' <returns>The State.</returns>
		Public Property State() As String
			Get
				Return Me.m_State
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_State, value, "State", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the State National Code.
		''' </summary>
		''' <value>The State National Code.</value>
		''' <returns>The State National Code.</returns>
		Public Property StateNationalCode() As String
			Get
				Return Me.m_StateNationalCode
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_StateNationalCode, value, "StateNationalCode", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Street Address.
		''' </summary>
		''' <value>The Street Address.</value>
		''' <returns>The Street Address.</returns>
		Public Property StreetAddress() As String
			Get
				Return Me.m_StreetAddress
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_StreetAddress, value, "StreetAddress", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Violation Number.
		''' </summary>
		''' <value>The Violation Number.</value>
		''' <returns>The Violation Number.</returns>
		Public Property ViolationNumber() As Int32
			Get
				Return Me.m_ViolationNumber
			End Get
			Set(ByVal value As Int32)
				Me.SetFieldValue(Of Int32)(Me.m_ViolationNumber, value, "ViolationNumber", True)
			End Set
		End Property

		''' <summary>
		''' Gets or sets the Zip Code.
		''' </summary>
		''' <value>The Zip Code.</value>
		''' <returns>The Zip Code.</returns>
		Public Property ZipCode() As String
			Get
				Return Me.m_ZipCode
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_ZipCode, value, "ZipCode", True)
			End Set
		End Property
#End Region

#Region " Public Methods "
		''' <summary>
		''' Parses out the quoteback and takes the appropriate values to build a quote/policy.
		''' </summary>
		''' <param name="quoteback">Represents a String of data to be parsed.</param>
		Public Sub ParseQuoteback(ByVal quoteback As String)
			' A quoteback with SafeLength 0 returns here without touching any field, so the
			' earlier Quoteback, PolicyId, PolicyImageNum and UnitNumber all stay as they were.
			If quoteback.SafeLength > 0 Then
				' a quoteback consists of three values: Policy Id, Policy Image Number, and Unit Number
				Dim parts As String() = quoteback.Trim().Split(";"c)
				' Exactly three parts are required. "1234;2;1" sets PolicyId 1234, PolicyImageNum
				' 2 and UnitNumber 1. "1234;2" (two parts) and "1234;2;1;" (four parts, the last
				' one empty) change none of the three values.
				If parts.Length = 3 Then
					' Visual Basic passes a property ByRef by copying it into a temporary and
					' writing it back after the call. TryParse sets its result to 0 when parsing
					' fails, so a non-numeric part overwrites the earlier PolicyId with 0 rather
					' than leaving it alone.
					Int32.TryParse(parts(0), Me.PolicyId)
					' Each part parses on its own. "1234;x;1" still sets PolicyId 1234 and
					' UnitNumber 1, while the ByRef write-back sets PolicyImageNum to 0.
					Int32.TryParse(parts(1), Me.PolicyImageNum)
					' PolicyId and PolicyImageNum are not declared in this class. UnitNumber is,
					' and like them it is written back through its property setter.
					Int32.TryParse(parts(2), Me.UnitNumber)
				End If
				' The argument is stored even when the part count is wrong or a part fails to
				' parse. It is stored untrimmed, although the split above used the trimmed copy.
				Me.Quoteback = quoteback
			End If
		End Sub
#End Region

#Region "Serialization"
		''' <summary>
		''' Provides special modifications to the object before it is serialized.
		''' </summary>
		''' <param name="context">Represents the StreamingContext.</param>
		<System.Runtime.Serialization.OnSerializingAttribute()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Blank and whitespace-only strings become Nothing so that EmitDefaultValue:=False
			' leaves them out of the payload. An empty string is not the default value for String
			' and would otherwise be written. These fields are assigned directly, so SetFieldValue
			' is not called for these changes.
			Me.m_CommercialLicenseStatus = If(String.IsNullOrWhiteSpace(Me.m_CommercialLicenseStatus), Nothing, Me.m_CommercialLicenseStatus)
			' Every String member field must appear in this method, in OnSerializedMethod and in
			' OnDeserializedMethod. A field left out of the last one can come back as Nothing when
			' it was omitted from the payload.
			Me.m_City = If(String.IsNullOrWhiteSpace(Me.m_City), Nothing, Me.m_City)
			Me.m_CustomerCode = If(String.IsNullOrWhiteSpace(Me.m_CustomerCode), Nothing, Me.m_CustomerCode)
			Me.m_FirstName = If(String.IsNullOrWhiteSpace(Me.m_FirstName), Nothing, Me.m_FirstName)
			Me.m_Gender = If(String.IsNullOrWhiteSpace(Me.m_Gender), Nothing, Me.m_Gender)
			Me.m_IncidentDescription = If(String.IsNullOrWhiteSpace(Me.m_IncidentDescription), Nothing, Me.m_IncidentDescription)
			Me.m_IncidentPoints = If(String.IsNullOrWhiteSpace(Me.m_IncidentPoints), Nothing, Me.m_IncidentPoints)
			Me.m_IncidentResult = If(String.IsNullOrWhiteSpace(Me.m_IncidentResult), Nothing, Me.m_IncidentResult)
			Me.m_LastName = If(String.IsNullOrWhiteSpace(Me.m_LastName), Nothing, Me.m_LastName)
			Me.m_LicenseClass = If(String.IsNullOrWhiteSpace(Me.m_LicenseClass), Nothing, Me.m_LicenseClass)
			Me.m_LicenseNumber = If(String.IsNullOrWhiteSpace(Me.m_LicenseNumber), Nothing, Me.m_LicenseNumber)
			Me.m_LicenseState = If(String.IsNullOrWhiteSpace(Me.m_LicenseState), Nothing, Me.m_LicenseState)
			Me.m_LicenseType = If(String.IsNullOrWhiteSpace(Me.m_LicenseType), Nothing, Me.m_LicenseType)
			Me.m_MiddleName = If(String.IsNullOrWhiteSpace(Me.m_MiddleName), Nothing, Me.m_MiddleName)
			Me.m_PersonalLicenseStatus = If(String.IsNullOrWhiteSpace(Me.m_PersonalLicenseStatus), Nothing, Me.m_PersonalLicenseStatus)
			Me.m_PolicyNumber = If(String.IsNullOrWhiteSpace(Me.m_PolicyNumber), Nothing, Me.m_PolicyNumber)
			' A whitespace-only Quoteback is dropped as well, even though ParseQuoteback would
			' have stored it untrimmed.
			Me.m_Quoteback = If(String.IsNullOrWhiteSpace(Me.m_Quoteback), Nothing, Me.m_Quoteback)
			Me.m_State = If(String.IsNullOrWhiteSpace(Me.m_State), Nothing, Me.m_State)
			Me.m_StateNationalCode = If(String.IsNullOrWhiteSpace(Me.m_StateNationalCode), Nothing, Me.m_StateNationalCode)
			Me.m_StreetAddress = If(String.IsNullOrWhiteSpace(Me.m_StreetAddress), Nothing, Me.m_StreetAddress)
			Me.m_ZipCode = If(String.IsNullOrWhiteSpace(Me.m_ZipCode), Nothing, Me.m_ZipCode)
		End Sub

		''' <summary>
		''' Provides special modifications to the object after it has been serialized.
		''' </summary>
		''' <param name="context">Represents the StreamingContext.</param>
		<System.Runtime.Serialization.OnSerializedAttribute()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Restores the in-memory object after writing by turning the Nothing values set before
			' serializing back into String.Empty. A value that was whitespace-only, such as "  ",
			' is left as "" rather than its original content.
			If Me.m_CommercialLicenseStatus Is Nothing Then Me.m_CommercialLicenseStatus = String.Empty
			If Me.m_City Is Nothing Then Me.m_City = String.Empty
			If Me.m_CustomerCode Is Nothing Then Me.m_CustomerCode = String.Empty
			If Me.m_FirstName Is Nothing Then Me.m_FirstName = String.Empty
			If Me.m_Gender Is Nothing Then Me.m_Gender = String.Empty
			If Me.m_IncidentDescription Is Nothing Then Me.m_IncidentDescription = String.Empty
			If Me.m_IncidentPoints Is Nothing Then Me.m_IncidentPoints = String.Empty
			If Me.m_IncidentResult Is Nothing Then Me.m_IncidentResult = String.Empty
			If Me.m_LastName Is Nothing Then Me.m_LastName = String.Empty
			If Me.m_LicenseClass Is Nothing Then Me.m_LicenseClass = String.Empty
			If Me.m_LicenseNumber Is Nothing Then Me.m_LicenseNumber = String.Empty
			If Me.m_LicenseState Is Nothing Then Me.m_LicenseState = String.Empty
			If Me.m_LicenseType Is Nothing Then Me.m_LicenseType = String.Empty
			If Me.m_MiddleName Is Nothing Then Me.m_MiddleName = String.Empty
			If Me.m_PersonalLicenseStatus Is Nothing Then Me.m_PersonalLicenseStatus = String.Empty
			If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
			If Me.m_Quoteback Is Nothing Then Me.m_Quoteback = String.Empty
			If Me.m_State Is Nothing Then Me.m_State = String.Empty
			If Me.m_StateNationalCode Is Nothing Then Me.m_StateNationalCode = String.Empty
			If Me.m_StreetAddress Is Nothing Then Me.m_StreetAddress = String.Empty
			If Me.m_ZipCode Is Nothing Then Me.m_ZipCode = String.Empty
		End Sub

		''' <summary>
		''' Provides special modifications to the object after it has been deserialized.
		''' </summary>
		''' <param name="context">Represents the StreamingContext.</param>
		<System.Runtime.Serialization.OnDeserializedAttribute()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
			' Members left out of the payload, whether blank when sent or simply absent, arrive as
			' Nothing. The data contract serializer does not run the constructor, so the
			' String.Empty defaults have to be applied here. After this every String field is
			' non-Nothing, matching the state OnSerializedMethod leaves on the sending side.
			If Me.m_CommercialLicenseStatus Is Nothing Then Me.m_CommercialLicenseStatus = String.Empty
			If Me.m_City Is Nothing Then Me.m_City = String.Empty
			If Me.m_CustomerCode Is Nothing Then Me.m_CustomerCode = String.Empty
			If Me.m_FirstName Is Nothing Then Me.m_FirstName = String.Empty
			If Me.m_Gender Is Nothing Then Me.m_Gender = String.Empty
			If Me.m_IncidentDescription Is Nothing Then Me.m_IncidentDescription = String.Empty
			If Me.m_IncidentPoints Is Nothing Then Me.m_IncidentPoints = String.Empty
			If Me.m_IncidentResult Is Nothing Then Me.m_IncidentResult = String.Empty
			If Me.m_LastName Is Nothing Then Me.m_LastName = String.Empty
			If Me.m_LicenseClass Is Nothing Then Me.m_LicenseClass = String.Empty
			If Me.m_LicenseNumber Is Nothing Then Me.m_LicenseNumber = String.Empty
			If Me.m_LicenseState Is Nothing Then Me.m_LicenseState = String.Empty
			If Me.m_LicenseType Is Nothing Then Me.m_LicenseType = String.Empty
			If Me.m_MiddleName Is Nothing Then Me.m_MiddleName = String.Empty
			If Me.m_PersonalLicenseStatus Is Nothing Then Me.m_PersonalLicenseStatus = String.Empty
			If Me.m_PolicyNumber Is Nothing Then Me.m_PolicyNumber = String.Empty
			If Me.m_Quoteback Is Nothing Then Me.m_Quoteback = String.Empty
			If Me.m_State Is Nothing Then Me.m_State = String.Empty
			If Me.m_StateNationalCode Is Nothing Then Me.m_StateNationalCode = String.Empty
			If Me.m_StreetAddress Is Nothing Then Me.m_StreetAddress = String.Empty
			If Me.m_ZipCode Is Nothing Then Me.m_ZipCode = String.Empty
		End Sub
#End Region

	End Class

End Namespace
