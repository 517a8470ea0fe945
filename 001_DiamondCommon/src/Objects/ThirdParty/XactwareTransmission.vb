' Records one exchange with a third party. It maps the XactwareTransmission table under the
' Connection_Company connection, with a DataLoader attribute naming the same table. The row holds
' claim control keys, a user id, a type and a status, sent and received dates, export and import
' XML, an error code and text, and two further XML payloads. Properties pass writes to
' SetFieldValue with their own names, except that the IdValue key is created by its getter on
' first read. The three serialization callbacks have two jobs. Just before writing, they turn
' blank strings and empty dates into their nothing form. Right after writing and after reading,
' they restore String.Empty and empty dates.
#Region "XactwareTransmission"
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
	<Serializable(),
	 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataLoader("Connection_Company", "XactwareTransmission")>
	<DataTable("Connection_Company", "XactwareTransmission", "xactwaretransmission_id", New String() {"xactwaretransmission_id"})>
	Partial Public Class XactwareTransmission
		Inherits InsTableObject

		''' <summary>
		''' The key is an IdValue object rather than an Integer as in the other Xactware types. The
		''' field can therefore be Nothing even though the property never returns Nothing.
		''' </summary>
		<DataField("xactwaretransmission_id"),
		DataMember(Name:="XactwareTransmissionId", EmitDefaultValue:=False)>
		Protected m_XactwareTransmissionId As IdValue
		Public Property XactwareTransmissionId As IdValue
			Get
				' Lazy creation: the first Get on an object whose field is Nothing stores a new
				' IdValue. This can happen after deserialization when the member was absent. The
				' assignment goes straight to the field and skips SetFieldValue. The serialization
				' callbacks never touch this field, so code reading m_XactwareTransmissionId
				' directly must allow for Nothing.
				If m_XactwareTransmissionId Is Nothing Then m_XactwareTransmissionId = New IdValue()
				Return m_XactwareTransmissionId
			End Get

			Set(value As IdValue)
				SetFieldValue(m_XactwareTransmissionId, value, "XactwareTransmissionId", True)
			End Set
		End Property
		
		''' <summary>
		''' Zero values of this field and of ClaimControlPropertyNum are omitted from the serialized
		''' data because EmitDefaultValue is False. When absent, they read back as 0.
		''' </summary>
		<DataField("claimcontrol_id"),
		DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Protected m_ClaimControlId As Integer
		Public Property ClaimControlId As Integer
			Get
				Return m_ClaimControlId
			End Get

			Set(value As Integer)
				SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
			End Set
		End Property
		
		<DataField("claimcontrolproperty_num"),
		DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
		Protected m_ClaimControlPropertyNum As Integer
		Public Property ClaimControlPropertyNum As Integer
			Get
				Return m_ClaimControlPropertyNum
			End Get

			Set(value As Integer)
				SetFieldValue(m_ClaimControlPropertyNum, value, "ClaimControlPropertyNum", True)
			End Set
		End Property

		<DataField("transaction_identifier"),
		DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)>
		Protected m_TransactionIdentifier As String = String.Empty
		Public Property TransactionIdentifier As String
			Get
				Return m_TransactionIdentifier
			End Get

			Set(value As String)
				SetFieldValue(m_TransactionIdentifier, value, "TransactionIdentifier", True)
			End Set
		End Property

		''' <summary>
		''' ThirdPartyTypeId, UsersId and ThirdPartyStatusId use Private backing fields, unlike the
		''' Protected fields around them. A derived class can change these three only through the
		''' properties, and therefore only through SetFieldValue.
		''' </summary>
		<DataField("thirdpartytype_id"),
		DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
		Private m_ThirdPartyTypeId As Integer
		Public Property ThirdPartyTypeId As Integer
			Get
				Return m_ThirdPartyTypeId
			End Get

			Set(value As Integer)
				SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
			End Set
		End Property
		
		<DataField("users_id"),
		DataMember(Name:="UsersId", EmitDefaultValue:=False)>
		Private m_UsersId As Integer
		Public Property UsersId As Integer
			Get
				Return m_UsersId
			End Get

			Set(value As Integer)
				SetFieldValue(m_UsersId, value, "UsersId", True)
			End Set
		End Property
		
		<DataField("thirdpartystatus_id"),
		DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
		Private m_ThirdPartyStatusId As Integer
		Public Property ThirdPartyStatusId As Integer
			Get
				Return m_ThirdPartyStatusId
			End Get

			Set(value As Integer)
				SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
			End Set
		End Property
		
		''' <summary>
		''' SentDate and ReceivedDate have no initializer. The callbacks below only move them
		''' between the empty and nothing states of InsDateTime.
		''' </summary>
		<DataField("sent_date"),
		DataMember(Name:="SentDate", EmitDefaultValue:=False)>
		Protected m_SentDate As InsDateTime
		Public Property SentDate As InsDateTime
			Get
				Return m_SentDate
			End Get

			Set(value As InsDateTime)
				SetFieldValue(m_SentDate, value, "SentDate", True)
			End Set
		End Property
		
		<DataField("received_date"),
		DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
		Protected m_ReceivedDate As InsDateTime
		Public Property ReceivedDate As InsDateTime
			Get
				Return m_ReceivedDate
			End Get

			Set(value As InsDateTime)
				SetFieldValue(m_ReceivedDate, value, "ReceivedDate", True)
			End Set
		End Property

		''' <summary>
		''' ExportXML, ImportXML, GenericRoughDraftXML and StandardCarrierExportXML carry XML as
		''' plain strings, so the serializer escapes that text like any other string. A value made
		''' only of whitespace counts as blank and is dropped when writing.
		''' </summary>
		<DataField("export_xml"),
		DataMember(Name:="ExportXML", EmitDefaultValue:=False)>
		Protected m_ExportXML As String = String.Empty
		Public Property ExportXML As String
			Get
				Return m_ExportXML
			End Get

			Set(value As String)
				SetFieldValue(m_ExportXML, value, "ExportXML", True)
			End Set
		End Property

		<DataField("import_xml"),
		DataMember(Name:="ImportXML", EmitDefaultValue:=False)>
		Protected m_ImportXML As String = String.Empty
		Public Property ImportXML As String
			Get
				Return m_ImportXML
			End Get

			Set(value As String)
				SetFieldValue(m_ImportXML, value, "ImportXML", True)
			End Set
		End Property

		<DataField("error_code"),
		DataMember(Name:="ErrorCode", EmitDefaultValue:=False)>
		Protected m_ErrorCode As String = String.Empty
		Public Property ErrorCode As String
			Get
				Return m_ErrorCode
			End Get

			Set(value As String)
				SetFieldValue(m_ErrorCode, value, "ErrorCode", True)
			End Set
		End Property

		<DataField("error_dscr"),
		DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)>
		Protected m_ErrorDescription As String = String.Empty
		Public Property ErrorDescription As String
			Get
				Return m_ErrorDescription
			End Get

			Set(value As String)
				SetFieldValue(m_ErrorDescription, value, "ErrorDescription", True)
			End Set
		End Property

		<DataField("generic_rough_draft_xml"),
		DataMember(Name:="GenericRoughDraftXML", EmitDefaultValue:=False)>
		Protected m_GenericRoughDraftXML As String = String.Empty
		Public Property GenericRoughDraftXML As String
			Get
				Return m_GenericRoughDraftXML
			End Get

			Set(value As String)
				SetFieldValue(m_GenericRoughDraftXML, value, "GenericRoughDraftXML", True)
			End Set
		End Property

		<DataField("standard_carrier_export_xml"),
		DataMember(Name:="StandardCarrierExportXML", EmitDefaultValue:=False)>
		Protected m_StandardCarrierExportXML As String = String.Empty
		Public Property StandardCarrierExportXML As String
			Get
				Return m_StandardCarrierExportXML
			End Get

			Set(value As String)
				SetFieldValue(m_StandardCarrierExportXML, value, "StandardCarrierExportXML", True)
			End Set
		End Property

		#Region "UpdateXmlString"
		''' <summary>
		''' Strings are handled first, then dates. The two groups touch separate fields, so neither
		''' step depends on the other. For example, an ErrorCode of "" or "  " becomes Nothing, and
		''' with EmitDefaultValue False no ErrorCode member is written.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_TransactionIdentifier) Then m_TransactionIdentifier = Nothing
			If String.IsNullOrWhiteSpace(m_ExportXML) Then m_ExportXML = Nothing
			If String.IsNullOrWhiteSpace(m_ImportXML) Then m_ImportXML = Nothing
			If String.IsNullOrWhiteSpace(m_ErrorCode) Then m_ErrorCode = Nothing
			If String.IsNullOrWhiteSpace(m_ErrorDescription) Then m_ErrorDescription = Nothing
			If String.IsNullOrWhiteSpace(m_GenericRoughDraftXML) Then m_GenericRoughDraftXML = Nothing
			If String.IsNullOrWhiteSpace(m_StandardCarrierExportXML) Then m_StandardCarrierExportXML = Nothing


			' Dates are tested with IsEmpty() and switched with SetToNothing(), mirroring the
			' string handling above. OnSerializedMethod and OnDeserializedMethod reverse this with
			' IsNothing() and SetToEmpty().
			If m_SentDate.IsEmpty() Then m_SentDate.SetToNothing()
			If m_ReceivedDate.IsEmpty() Then m_ReceivedDate.SetToNothing()
		End Sub

		''' <summary>
		''' Restores every field changed above right after writing, so the in-memory object looks as
		''' it did before. Whitespace-only values come back as String.Empty, not as their original
		''' text.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_TransactionIdentifier Is Nothing Then m_TransactionIdentifier = String.Empty
			If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
			If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
			If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
			If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
			If m_GenericRoughDraftXML Is Nothing Then m_GenericRoughDraftXML = String.Empty
			If m_StandardCarrierExportXML Is Nothing Then m_StandardCarrierExportXML = String.Empty

			If m_SentDate.IsNothing() Then m_SentDate.SetToEmpty()
			If m_ReceivedDate.IsNothing() Then m_ReceivedDate.SetToEmpty()
		End Sub

		''' <summary>
		''' Runs after reading. Any member the input left out is still Nothing, because field
		''' initializers do not run for deserialized objects. Each string is therefore set to
		''' String.Empty, matching its initializer, and a nothing date is set to its empty state.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_TransactionIdentifier Is Nothing Then m_TransactionIdentifier = String.Empty
			If m_ExportXML Is Nothing Then m_ExportXML = String.Empty
			If m_ImportXML Is Nothing Then m_ImportXML = String.Empty
			If m_ErrorCode Is Nothing Then m_ErrorCode = String.Empty
			If m_ErrorDescription Is Nothing Then m_ErrorDescription = String.Empty
			If m_GenericRoughDraftXML Is Nothing Then m_GenericRoughDraftXML = String.Empty
			If m_StandardCarrierExportXML Is Nothing Then m_StandardCarrierExportXML = String.Empty

			If m_SentDate.IsNothing() Then m_SentDate.SetToEmpty()
			If m_ReceivedDate.IsNothing() Then m_ReceivedDate.SetToEmpty()
		End Sub
		#End Region

	End Class
End Namespace
#End Region
