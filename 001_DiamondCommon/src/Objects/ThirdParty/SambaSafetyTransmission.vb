' Holds one request-and-response record exchanged with a third-party service: the XML sent and
' received, report HTML, error and status text, and the person and license details ordered and
' returned. Each field is tied to a serialized data member and to a database column through
' attributes on the field. Every property setter hands the change to SetFieldValue from the
' InsPolicyObject base, passing the property's own name. The constructor and three serialization
' callbacks keep one rule for the 22 string fields and 7 InsDateTime fields: in memory they hold
' empty values, not Nothing. Just before serializing, blank strings and empty dates become Nothing
' so EmitDefaultValue:=False drops them, and after serializing or deserializing they are switched
' back.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

	''' <summary>
	''' The DataContract namespace becomes part of every serialized member's identity, so changing
	''' it breaks exchange with peers that still use the old one. DataTable names
	''' sambasafetytransmission_id both as its key column and as the only entry in the key array,
	''' which matches the DataField on SambaSafetyTransmissionId below.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "SambaSafetyTransmission")>
	<DataTable("Connection_Company", "SambaSafetyTransmission", "sambasafetytransmission_id", New String() {"sambasafetytransmission_id"})>
	Public Class SambaSafetyTransmission
		Inherits InsPolicyObject

		''' <summary>
		''' Sets every String field to String.Empty so callers can read them without null checks;
		''' the InsDateTime and numeric fields are not touched here. The same 22 strings appear in
		''' all three serialization callbacks, so a new string field must be added in all four
		''' places.
		''' </summary>
		Public Sub New()
			m_ExportXML = String.Empty
			m_ImportXML = String.Empty
			m_ReportHtml = String.Empty
			m_ErrorCode = String.Empty
			m_ErrorDescription = String.Empty
			m_IsClearCode = String.Empty
			m_StatusMessage = String.Empty
			m_ReturnedFirstName = String.Empty
			m_ReturnedMiddleName = String.Empty
			m_ReturnedLastName = String.Empty
			m_ReturnedDLN = String.Empty
			m_ReturnedStateCode = String.Empty
			m_DLStatusCode = String.Empty
			m_ResultValidCode = String.Empty
			m_ProductIdentifier = String.Empty
			m_OrderedFirstName = String.Empty
			m_OrderedMiddleName = String.Empty
			m_OrderedLastName = String.Empty
			m_OrderedStateCode = String.Empty
			m_FirstName = String.Empty
			m_LastName = String.Empty
			m_DLN = String.Empty
		End Sub

#Region "Public Properties"
#Region "Primary Keys"

		<DataMember(EmitDefaultValue:=False, Name:="SambaSafetyTransmissionId")>
		<DataField("sambasafetytransmission_id")>
		Protected m_SambaSafetyTransmissionId As IdValue
		''' <summary>
		''' The getter creates an IdValue on first read, so it never returns Nothing, even after the
		''' setter was given Nothing; such a read changes the field without going through
		''' SetFieldValue.
		''' </summary>
		Public Property SambaSafetyTransmissionId() As IdValue
			Get
				If m_SambaSafetyTransmissionId Is Nothing Then m_SambaSafetyTransmissionId = New IdValue
				Return m_SambaSafetyTransmissionId
			End Get
			Set(ByVal value As IdValue)
				' As in every setter here, the third argument is the property name as a string
				' literal, so renaming a property means updating this literal as well.
				SetFieldValue(m_SambaSafetyTransmissionId, value, "SambaSafetyTransmissionId")
			End Set
		End Property

#End Region


		''' <summary>
		''' With EmitDefaultValue:=False, a UnitNum of 0 is left out of serialized output, and the
		''' receiver still ends with 0 because an omitted value-type member keeps its default. The
		''' same holds for every Integer, Byte and Boolean field below.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="UnitNum")>
		<DataField("unit_num")>
		Protected m_UnitNum As Integer
		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_UnitNum, Value, "UnitNum")
			End Set
		End Property

		''' <summary>
		''' This field, UsersId, ThirdPartyStatusId and SambaSafetyViolationHistoryPeriodTypeId are
		''' Private rather than Protected, so a derived class can change them only through the
		''' property setter.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ThirdPartyTypeId")>
		<DataField("thirdpartytype_id")>
		Private m_ThirdPartyTypeId As Integer
		Public Property ThirdPartyTypeId() As Integer
			Get
				Return m_ThirdPartyTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_ThirdPartyTypeId, Value, "ThirdPartyTypeId")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="UsersId")>
		<DataField("users_id")>
		Private m_UsersId As Integer
		Public Property UsersId() As Integer
			Get
				Return m_UsersId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_UsersId, Value, "UsersId")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ThirdPartyStatusId")>
		<DataField("thirdpartystatus_id")>
		Private m_ThirdPartyStatusId As Integer
		Public Property ThirdPartyStatusId() As Integer
			Get
				Return m_ThirdPartyStatusId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_ThirdPartyStatusId, Value, "ThirdPartyStatusId")
			End Set
		End Property

		''' <summary>
		''' SentDate and the other InsDateTime fields are not set in the constructor, and their
		''' getters return the field as stored; the serialization callbacks move them between an
		''' empty and a nothing state.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="SentDate")>
		<DataField("sent_date")>
		Protected m_SentDate As InsDateTime
		Public Property SentDate() As InsDateTime
			Get
				Return m_SentDate
			End Get
			Set(ByVal Value As InsDateTime)
				SetFieldValue(m_SentDate, Value, "SentDate")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ReceivedDate")>
		<DataField("received_date")>
		Protected m_ReceivedDate As InsDateTime
		Public Property ReceivedDate() As InsDateTime
			Get
				Return m_ReceivedDate
			End Get
			Set(ByVal Value As InsDateTime)
				SetFieldValue(m_ReceivedDate, Value, "ReceivedDate")
			End Set
		End Property


		''' <summary>
		''' The outgoing and incoming XML are kept as whole strings; a blank value is sent as an
		''' absent member rather than an empty one.
		''' </summary>
		<DataField("export_xml")>
		<DataMember(EmitDefaultValue:=False, Name:="ExportXML")>
		Protected m_ExportXML As String
		Public Property ExportXML() As String
			Get
				Return m_ExportXML
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ExportXML, Value, "ExportXML")
			End Set
		End Property

		<DataField("import_xml")>
		<DataMember(EmitDefaultValue:=False, Name:="ImportXML")>
		Protected m_ImportXML As String
		Public Property ImportXML() As String
			Get
				Return m_ImportXML
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ImportXML, Value, "ImportXML")
			End Set
		End Property

		''' <summary>
		''' ReportHtml has a DataMember but no DataField, so unlike its neighbours it travels in
		''' serialized form without a column mapping.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ReportHtml")>
		Protected m_ReportHtml As String
		Public Property ReportHtml() As String
			Get
				Return m_ReportHtml
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ReportHtml, Value, "ReportHtml")
			End Set
		End Property

		''' <summary>
		''' Nothing in this class sets, reads or checks ErrorCode or ErrorDescription beyond the
		''' blank-to-Nothing handling in the callbacks.
		''' </summary>
		<DataField("error_code")>
		<DataMember(EmitDefaultValue:=False, Name:="ErrorCode")>
		Protected m_ErrorCode As String
		Public Property ErrorCode() As String
			Get
				Return m_ErrorCode
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ErrorCode, Value, "ErrorCode")
			End Set
		End Property

		<DataField("error_dscr")>
		<DataMember(EmitDefaultValue:=False, Name:="ErrorDescription")>
		Protected m_ErrorDescription As String
		Public Property ErrorDescription() As String
			Get
				Return m_ErrorDescription
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_ErrorDescription, Value, "ErrorDescription")
			End Set
		End Property

		''' <summary>
		''' A False indicator is omitted when serialized and comes back as False, so only True
		''' values appear in the output.
		''' </summary>
		<DataField("system_generated_request_indicator")>
		<DataMember(EmitDefaultValue:=False, Name:="SystemGeneratedRequestIndicator")>
		Protected m_SystemGeneratedRequestIndicator As Boolean
		Public Property SystemGeneratedRequestIndicator() As Boolean
			Get
				Return m_SystemGeneratedRequestIndicator
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_SystemGeneratedRequestIndicator, Value, "SystemGeneratedRequestIndicator")
			End Set
		End Property

		''' <summary>
		''' IsClearCode is a string, not a Boolean, and follows the same blank-to-Nothing rule in
		''' the callbacks as the other strings.
		''' </summary>
		<DataField("is_clear_code")>
		<DataMember(EmitDefaultValue:=False, Name:="IsClearCode")>
		Protected m_IsClearCode As String
		Public Property IsClearCode() As String
			Get
				Return m_IsClearCode
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_IsClearCode, Value, "IsClearCode")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="SambaSafetyViolationHistoryPeriodTypeId")>
		<DataField("sambasafetyviolationhistoryperiodtype_id")>
		Private m_SambaSafetyViolationHistoryPeriodTypeId As Integer
		Public Property SambaSafetyViolationHistoryPeriodTypeId() As Integer
			Get
				Return m_SambaSafetyViolationHistoryPeriodTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_SambaSafetyViolationHistoryPeriodTypeId, Value, "SambaSafetyViolationHistoryPeriodTypeId")
			End Set
		End Property

		''' <summary>
		''' RetryCount is only stored; this class never increments it or enforces a limit.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="RetryCount")>
		<DataField("retry_count")>
		Protected m_RetryCount As Integer
		Public Property RetryCount() As Integer
			Get
				Return m_RetryCount
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_RetryCount, Value, "RetryCount")
			End Set
		End Property

		''' <summary>
		''' status_message is free text; OnSerializingMethod shows how a whitespace-only message is
		''' treated.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="StatusMessage")>
		<DataField("status_message")>
		Protected m_StatusMessage As String
		Public Property StatusMessage() As String
			Get
				Return m_StatusMessage
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_StatusMessage, value, "StatusMessage")
			End Set
		End Property

		''' <summary>
		''' Stored as a Byte, so it holds 0 to 255; a 0 is omitted from serialized output like the
		''' other numeric defaults.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ConfidenceLevel")>
		<DataField("confidence_level")>
		Protected m_ConfidenceLevel As Byte
		Public Property ConfidenceLevel() As Byte
			Get
				Return m_ConfidenceLevel
			End Get
			Set(ByVal value As Byte)
				SetFieldValue(m_ConfidenceLevel, value, "ConfidenceLevel")
			End Set
		End Property

		''' <summary>
		''' The Returned* fields are a separate set of columns from the Ordered* fields further down
		''' and from FirstName, LastName, DLN and BirthDate; no code here copies or compares values
		''' between these groups.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="ReturnedFirstName")>
		<DataField("returned_first_name")>
		Protected m_ReturnedFirstName As String
		Public Property ReturnedFirstName() As String
			Get
				Return m_ReturnedFirstName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ReturnedFirstName, value, "ReturnedFirstName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ReturnedMiddleName")>
		<DataField("returned_middle_name")>
		Protected m_ReturnedMiddleName As String
		Public Property ReturnedMiddleName() As String
			Get
				Return m_ReturnedMiddleName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ReturnedMiddleName, value, "ReturnedMiddleName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ReturnedLastName")>
		<DataField("returned_last_name")>
		Protected m_ReturnedLastName As String
		Public Property ReturnedLastName() As String
			Get
				Return m_ReturnedLastName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ReturnedLastName, value, "ReturnedLastName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ReturnedBirthDate")>
		<DataField("returned_birth_date")>
		Protected m_ReturnedBirthDate As InsDateTime
		Public Property ReturnedBirthDate() As InsDateTime
			Get
				Return m_ReturnedBirthDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_ReturnedBirthDate, value, "ReturnedBirthDate")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ReturnedDLN")>
		<DataField("returned_dln")>
		Protected m_ReturnedDLN As String
		Public Property ReturnedDLN() As String
			Get
				Return m_ReturnedDLN
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ReturnedDLN, value, "ReturnedDLN")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ReturnedStateCode")>
		<DataField("returned_state_code")>
		Protected m_ReturnedStateCode As String
		Public Property ReturnedStateCode() As String
			Get
				Return m_ReturnedStateCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ReturnedStateCode, value, "ReturnedStateCode")
			End Set
		End Property

		''' <summary>
		''' DLOrigIssueDate and DLExpDate are independent InsDateTime fields; nothing here checks
		''' that the expiry comes after the issue date.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="DLOrigIssueDate")>
		<DataField("dl_orig_issue_date")>
		Protected m_DLOrigIssueDate As InsDateTime
		Public Property DLOrigIssueDate() As InsDateTime
			Get
				Return m_DLOrigIssueDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_DLOrigIssueDate, value, "DLOrigIssueDate")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="DLExpDate")>
		<DataField("dl_exp_date")>
		Protected m_DLExpDate As InsDateTime
		Public Property DLExpDate() As InsDateTime
			Get
				Return m_DLExpDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_DLExpDate, value, "DLExpDate")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="DLStatusCode")>
		<DataField("dl_status_code")>
		Protected m_DLStatusCode As String
		Public Property DLStatusCode() As String
			Get
				Return m_DLStatusCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DLStatusCode, value, "DLStatusCode")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ResultValidCode")>
		<DataField("result_valid_code")>
		Protected m_ResultValidCode As String
		Public Property ResultValidCode() As String
			Get
				Return m_ResultValidCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ResultValidCode, value, "ResultValidCode")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="ProductIdentifier")>
		<DataField("product_identifier")>
		Protected m_ProductIdentifier As String
		Public Property ProductIdentifier() As String
			Get
				Return m_ProductIdentifier
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_ProductIdentifier, value, "ProductIdentifier")
			End Set
		End Property

		''' <summary>
		''' The Ordered* name, state and birth-date fields have their own columns, kept apart from
		''' the Returned* group above.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="OrderedFirstName")>
		<DataField("ordered_first_name")>
		Protected m_OrderedFirstName As String
		Public Property OrderedFirstName() As String
			Get
				Return m_OrderedFirstName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_OrderedFirstName, value, "OrderedFirstName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="OrderedMiddleName")>
		<DataField("ordered_middle_name")>
		Protected m_OrderedMiddleName As String
		Public Property OrderedMiddleName() As String
			Get
				Return m_OrderedMiddleName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_OrderedMiddleName, value, "OrderedMiddleName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="OrderedLastName")>
		<DataField("ordered_last_name")>
		Protected m_OrderedLastName As String
		Public Property OrderedLastName() As String
			Get
				Return m_OrderedLastName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_OrderedLastName, value, "OrderedLastName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="OrderedBirthDate")>
		<DataField("ordered_birth_date")>
		Protected m_OrderedBirthDate As InsDateTime
		Public Property OrderedBirthDate() As InsDateTime
			Get
				Return m_OrderedBirthDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_OrderedBirthDate, value, "OrderedBirthDate")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="OrderedStateCode")>
		<DataField("ordered_state_code")>
		Protected m_OrderedStateCode As String
		Public Property OrderedStateCode() As String
			Get
				Return m_OrderedStateCode
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_OrderedStateCode, value, "OrderedStateCode")
			End Set
		End Property

		''' <summary>
		''' FirstName and the six fields after it are the only ones whose DataField carries a second
		''' True argument; a new field meant to sit with them should carry the same flag.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="FirstName")>
		<DataField("first_name", True)>
		Protected m_FirstName As String
		Public Property FirstName() As String
			Get
				Return m_FirstName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_FirstName, value, "FirstName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="LastName")>
		<DataField("last_name", True)>
		Protected m_LastName As String
		Public Property LastName() As String
			Get
				Return m_LastName
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_LastName, value, "LastName")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="DLN")>
		<DataField("dln", True)>
		Protected m_DLN As String
		Public Property DLN() As String
			Get
				Return m_DLN
			End Get
			Set(ByVal value As String)
				SetFieldValue(m_DLN, value, "DLN")
			End Set
		End Property

		''' <summary>
		''' DLStateId is an Integer id, while OrderedStateCode and ReturnedStateCode are strings;
		''' this class does not convert between the two forms.
		''' </summary>
		<DataMember(EmitDefaultValue:=False, Name:="DLStateId")>
		<DataField("dlstate_id", True)>
		Protected m_DLStateId As Integer
		Public Property DLStateId() As Integer
			Get
				Return m_DLStateId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_DLStateId, value, "DLStateId")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="BirthDate")>
		<DataField("birth_date", True)>
		Protected m_BirthDate As InsDateTime
		Public Property BirthDate() As InsDateTime
			Get
				Return m_BirthDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(m_BirthDate, value, "BirthDate")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="VersionId")>
		<DataField("version_id", True)>
		Protected m_VersionId As Integer
		Public Property VersionId() As Integer
			Get
				Return m_VersionId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_VersionId, value, "VersionId")
			End Set
		End Property

		<DataMember(EmitDefaultValue:=False, Name:="LicenseTypeId")>
		<DataField("licensetype_id", True)>
		Protected m_LicenseTypeId As Integer
		Public Property LicenseTypeId() As Integer
			Get
				Return m_LicenseTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(m_LicenseTypeId, value, "LicenseTypeId")
			End Set
		End Property

#End Region

		''' <summary>
		''' Runs just before the object is written out. Each string that is Nothing, empty or
		''' whitespace-only is set to Nothing, and each empty date is set to its nothing state, so
		''' EmitDefaultValue:=False leaves them out. This changes the live object, which is why
		''' OnSerializedMethod must restore it afterwards.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
			If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
			If String.IsNullOrWhiteSpace(m_ReportHtml) Then m_ReportHtml = Nothing
			If String.IsNullOrWhiteSpace(m_IsClearCode) Then m_IsClearCode = Nothing
			If String.IsNullOrWhiteSpace(m_FirstName) Then m_FirstName = Nothing
			If String.IsNullOrWhiteSpace(m_LastName) Then m_LastName = Nothing
			If String.IsNullOrWhiteSpace(m_DLN) Then m_DLN = Nothing
			If String.IsNullOrWhiteSpace(m_ErrorCode) Then m_ErrorCode = Nothing
			If String.IsNullOrWhiteSpace(m_ErrorDescription) Then m_ErrorDescription = Nothing
			' Example: a StatusMessage of three spaces becomes Nothing here and is omitted from
			' the output, then OnSerializedMethod sets it to String.Empty, so whitespace-only text
			' is kept on neither side.
			If String.IsNullOrWhiteSpace(m_StatusMessage) Then m_StatusMessage = Nothing
			If String.IsNullOrWhiteSpace(m_ReturnedFirstName) Then m_ReturnedFirstName = Nothing
			If String.IsNullOrWhiteSpace(m_ReturnedMiddleName) Then m_ReturnedMiddleName = Nothing
			If String.IsNullOrWhiteSpace(m_ReturnedLastName) Then m_ReturnedLastName = Nothing
			If String.IsNullOrWhiteSpace(m_ReturnedDLN) Then m_ReturnedDLN = Nothing
			If String.IsNullOrWhiteSpace(m_ReturnedStateCode) Then m_ReturnedStateCode = Nothing
			If String.IsNullOrWhiteSpace(m_DLStatusCode) Then m_DLStatusCode = Nothing
			If String.IsNullOrWhiteSpace(m_ResultValidCode) Then m_ResultValidCode = Nothing
			If String.IsNullOrWhiteSpace(m_ProductIdentifier) Then m_ProductIdentifier = Nothing
			If String.IsNullOrWhiteSpace(m_OrderedFirstName) Then m_OrderedFirstName = Nothing
			If String.IsNullOrWhiteSpace(m_OrderedMiddleName) Then m_OrderedMiddleName = Nothing
			If String.IsNullOrWhiteSpace(m_OrderedLastName) Then m_OrderedLastName = Nothing
			If String.IsNullOrWhiteSpace(m_OrderedStateCode) Then m_OrderedStateCode = Nothing
			' Dates use the InsDateTime pair IsEmpty and SetToNothing instead of a Nothing check;
			' the two later callbacks reverse it with IsNothing and SetToEmpty.
			If m_SentDate.IsEmpty Then m_SentDate.SetToNothing()
			If m_ReceivedDate.IsEmpty Then m_ReceivedDate.SetToNothing()
			If m_BirthDate.IsEmpty Then m_BirthDate.SetToNothing()
			If m_ReturnedBirthDate.IsEmpty Then m_ReturnedBirthDate.SetToNothing()
			If m_DLOrigIssueDate.IsEmpty Then m_DLOrigIssueDate.SetToNothing()
			If m_DLExpDate.IsEmpty Then m_DLExpDate.SetToNothing()
			If m_OrderedBirthDate.IsEmpty Then m_OrderedBirthDate.SetToNothing()
		End Sub

		''' <summary>
		''' Runs after writing finishes and returns the same fields to the form the constructor sets
		''' up: Nothing strings become String.Empty and nothing-state dates become empty. Without it
		''' the object would keep Nothing values after every serialization, and the getters would
		''' start returning Nothing.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' Order inside this list does not matter, since each line touches one field;
			' ResultValidCode sits second here but near the end in OnSerializingMethod.
			If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
			If m_ResultValidCode Is Nothing Then m_ResultValidCode = String.Empty
			If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
			If m_ReportHtml Is Nothing Then m_ReportHtml = String.Empty
			If m_IsClearCode Is Nothing Then m_IsClearCode = String.Empty
			If m_FirstName Is Nothing Then m_FirstName = String.Empty
			If m_LastName Is Nothing Then m_LastName = String.Empty
			If m_DLN Is Nothing Then m_DLN = String.Empty
			If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
			If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
			If m_StatusMessage Is Nothing Then m_StatusMessage = String.Empty
			If m_ReturnedFirstName Is Nothing Then m_ReturnedFirstName = String.Empty
			If m_ReturnedMiddleName Is Nothing Then m_ReturnedMiddleName = String.Empty
			If m_ReturnedLastName Is Nothing Then m_ReturnedLastName = String.Empty
			If m_ReturnedDLN Is Nothing Then m_ReturnedDLN = String.Empty
			If m_ReturnedStateCode Is Nothing Then m_ReturnedStateCode = String.Empty
			If m_DLStatusCode Is Nothing Then m_DLStatusCode = String.Empty
			If m_ProductIdentifier Is Nothing Then m_ProductIdentifier = String.Empty
			If m_OrderedFirstName Is Nothing Then m_OrderedFirstName = String.Empty
			If m_OrderedMiddleName Is Nothing Then m_OrderedMiddleName = String.Empty
			If m_OrderedLastName Is Nothing Then m_OrderedLastName = String.Empty
			If m_OrderedStateCode Is Nothing Then m_OrderedStateCode = String.Empty
			If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
			If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
			If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
			If m_ReturnedBirthDate.IsNothing Then m_ReturnedBirthDate.SetToEmpty()
			If m_DLOrigIssueDate.IsNothing Then m_DLOrigIssueDate.SetToEmpty()
			If m_DLExpDate.IsNothing Then m_DLExpDate.SetToEmpty()
			If m_OrderedBirthDate.IsNothing Then m_OrderedBirthDate.SetToEmpty()
		End Sub

		''' <summary>
		''' Deserialization does not run the constructor, so any string omitted from the input
		''' arrives as Nothing; this callback restores String.Empty and empty dates so a received
		''' object matches one built with New. Its field list must stay identical to
		''' OnSerializedMethod's.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
			If m_ResultValidCode Is Nothing Then m_ResultValidCode = String.Empty
			If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
			If m_ReportHtml Is Nothing Then m_ReportHtml = String.Empty
			If m_IsClearCode Is Nothing Then m_IsClearCode = String.Empty
			If m_FirstName Is Nothing Then m_FirstName = String.Empty
			If m_LastName Is Nothing Then m_LastName = String.Empty
			If m_DLN Is Nothing Then m_DLN = String.Empty
			If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
			If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
			If m_StatusMessage Is Nothing Then m_StatusMessage = String.Empty
			If m_ReturnedFirstName Is Nothing Then m_ReturnedFirstName = String.Empty
			If m_ReturnedMiddleName Is Nothing Then m_ReturnedMiddleName = String.Empty
			If m_ReturnedLastName Is Nothing Then m_ReturnedLastName = String.Empty
			If m_ReturnedDLN Is Nothing Then m_ReturnedDLN = String.Empty
			If m_ReturnedStateCode Is Nothing Then m_ReturnedStateCode = String.Empty
			If m_DLStatusCode Is Nothing Then m_DLStatusCode = String.Empty
			If m_ProductIdentifier Is Nothing Then m_ProductIdentifier = String.Empty
			If m_OrderedFirstName Is Nothing Then m_OrderedFirstName = String.Empty
			If m_OrderedMiddleName Is Nothing Then m_OrderedMiddleName = String.Empty
			If m_OrderedLastName Is Nothing Then m_OrderedLastName = String.Empty
			If m_OrderedStateCode Is Nothing Then m_OrderedStateCode = String.Empty
			' Dates that arrive in their nothing state are set back to empty here, mirroring what
			' OnSerializedMethod does on the sending side.
			If m_SentDate.IsNothing Then m_SentDate.SetToEmpty()
			If m_ReceivedDate.IsNothing Then m_ReceivedDate.SetToEmpty()
			If m_BirthDate.IsNothing Then m_BirthDate.SetToEmpty()
			If m_ReturnedBirthDate.IsNothing Then m_ReturnedBirthDate.SetToEmpty()
			If m_DLOrigIssueDate.IsNothing Then m_DLOrigIssueDate.SetToEmpty()
			If m_DLExpDate.IsNothing Then m_DLExpDate.SetToEmpty()
			If m_OrderedBirthDate.IsNothing Then m_OrderedBirthDate.SetToEmpty()
		End Sub

	End Class

End Namespace
