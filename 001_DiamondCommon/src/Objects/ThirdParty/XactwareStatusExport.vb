' Holds one row of the XactwareStatusExport table. The row is a status record linked to an
' appraisal estimate through XactwareAppraisalEstimateId, and it carries a status type, a status
' date and contact details. Every property writes through SetFieldValue, passing its own name. The
' serialization callbacks run as a set. Before writing, blank strings become Nothing so they can
' be omitted, and an empty StatusDate is switched to its nothing state. After writing and after
' reading, the strings go back to String.Empty and a nothing date back to its empty state.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
	<Serializable(),
	 DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="XactwareStatusExport"),
	 DataTable("Connection_Company", "XactwareStatusExport", "xactwarestatusexport_id", New String() {"xactwarestatusexport_id"})>
	Partial Public Class XactwareStatusExport
		Inherits InsTableObject
		
		<DataField("xactwarestatusexport_id"),
		DataMember(Name:="XactwareStatusExportId", EmitDefaultValue:=False)>
		Protected m_XactwareStatusExportId As Integer
		Public Property XactwareStatusExportId As Integer
			Get
				Return m_XactwareStatusExportId
			End Get

			Set(value As Integer)
				SetFieldValue(m_XactwareStatusExportId, value, "XactwareStatusExportId", True)
			End Set
		End Property
		
		<DataField("xactwareappraisalestimate_id"),
		DataMember(Name:="XactwareAppraisalEstimateId", EmitDefaultValue:=False)>
		Protected m_XactwareAppraisalEstimateId As Integer
		Public Property XactwareAppraisalEstimateId As Integer
			Get
				Return m_XactwareAppraisalEstimateId
			End Get

			Set(value As Integer)
				SetFieldValue(m_XactwareAppraisalEstimateId, value, "XactwareAppraisalEstimateId", True)
			End Set
		End Property
		
		<DataField("xactwarestatusexporttype_id"),
		DataMember(Name:="XactwareStatusExportTypeId", EmitDefaultValue:=False)>
		Protected m_XactwareStatusExportTypeId As Integer
		Public Property XactwareStatusExportTypeId As Integer
			Get
				Return m_XactwareStatusExportTypeId
			End Get

			Set(value As Integer)
				SetFieldValue(m_XactwareStatusExportTypeId, value, "XactwareStatusExportTypeId", True)
			End Set
		End Property
		
		''' <summary>
		''' StatusDate has no initializer, unlike the strings. The callbacks below only move it
		''' between the empty and nothing states that InsDateTime reports.
		''' </summary>
		<DataField("status_date"),
		DataMember(Name:="StatusDate", EmitDefaultValue:=False)>
		Protected m_StatusDate As InsDateTime
		Public Property StatusDate As InsDateTime
			Get
				Return m_StatusDate
			End Get

			Set(value As InsDateTime)
				SetFieldValue(m_StatusDate, value, "StatusDate", True)
			End Set
		End Property
		
		<DataField("contact_name"),
		DataMember(Name:="ContactName", EmitDefaultValue:=False)>
		Protected m_ContactName As String = String.Empty
		Public Property ContactName As String
			Get
				Return m_ContactName
			End Get

			Set(value As String)
				SetFieldValue(m_ContactName, value, "ContactName", True)
			End Set
		End Property
		
		<DataField("contact_type"),
		DataMember(Name:="ContactType", EmitDefaultValue:=False)>
		Protected m_ContactType As String = String.Empty
		Public Property ContactType As String
			Get
				Return m_ContactType
			End Get

			Set(value As String)
				SetFieldValue(m_ContactType, value, "ContactType", True)
			End Set
		End Property
		
		<DataField("contact_phone_num"),
		DataMember(Name:="ContactPhoneNumber", EmitDefaultValue:=False)>
		Protected m_ContactPhoneNumber As String = String.Empty
		Public Property ContactPhoneNumber As String
			Get
				Return m_ContactPhoneNumber
			End Get

			Set(value As String)
				SetFieldValue(m_ContactPhoneNumber, value, "ContactPhoneNumber", True)
			End Set
		End Property
		
		''' <summary>
		''' Like the other Integer members, an extension of 0 is not emitted because
		''' EmitDefaultValue is False. When the member is absent it reads back as 0.
		''' </summary>
		<DataField("contact_phone_ext"),
		DataMember(Name:="ContactPhoneExtension", EmitDefaultValue:=False)>
		Protected m_ContactPhoneExtension As Integer
		Public Property ContactPhoneExtension As Integer
			Get
				Return m_ContactPhoneExtension
			End Get

			Set(value As Integer)
				SetFieldValue(m_ContactPhoneExtension, value, "ContactPhoneExtension", True)
			End Set
		End Property

		''' <summary>
		''' This is the only field here whose DataField attribute carries a second True argument. On
		''' the contract side its text is handled exactly like the contact strings.
		''' </summary>
		<DataField("xactwarestatusexporttype_dscr", True),
		DataMember(Name:="XactwareStatusExportTypeDescription", EmitDefaultValue:=False)>
		Protected m_XactwareStatusExportTypeDescription As String = String.Empty
		Public Property XactwareStatusExportTypeDescription As String
			Get
				Return m_XactwareStatusExportTypeDescription
			End Get

			Set(value As String)
				SetFieldValue(m_XactwareStatusExportTypeDescription, value, "XactwareStatusExportTypeDescription", True)
			End Set
		End Property

		#Region "UpdateXmlString"
		''' <summary>
		''' Runs once before any member is written. Each step touches a single field, so the order
		''' of the steps carries no meaning.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' The date is tested with IsEmpty and moved to its nothing state with SetToNothing.
			' The IsNothing and SetToEmpty checks in the two methods below reverse this.
			If m_StatusDate.IsEmpty Then m_StatusDate.SetToNothing()
			' IsNullOrWhiteSpace treats spaces as blank. For example, a ContactName of "   "
			' becomes Nothing and is left out of the output.
			If String.IsNullOrWhiteSpace(m_ContactName) Then m_ContactName = Nothing
			If String.IsNullOrWhiteSpace(m_ContactType) Then m_ContactType = Nothing
			If String.IsNullOrWhiteSpace(m_ContactPhoneNumber) Then m_ContactPhoneNumber = Nothing
			If String.IsNullOrWhiteSpace(m_XactwareStatusExportTypeDescription) Then m_XactwareStatusExportTypeDescription = Nothing
		End Sub

		''' <summary>
		''' Reverses the method above right after writing, so the object stays usable in memory.
		''' Whitespace-only values are not restored, so "   " is now "".
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_StatusDate.IsNothing Then m_StatusDate.SetToEmpty()
			If m_ContactName Is Nothing Then m_ContactName = String.empty
			If m_ContactType Is Nothing Then m_ContactType = String.empty
			If m_ContactPhoneNumber Is Nothing Then m_ContactPhoneNumber = String.empty
			If m_XactwareStatusExportTypeDescription Is Nothing Then m_XactwareStatusExportTypeDescription = String.Empty
		End Sub

		''' <summary>
		''' Also covers members missing from incoming data. These arrive as Nothing because field
		''' initializers do not run when the serializer creates the object.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_StatusDate.IsNothing Then m_StatusDate.SetToEmpty()
			If m_ContactName Is Nothing Then m_ContactName = String.empty
			If m_ContactType Is Nothing Then m_ContactType = String.empty
			If m_ContactPhoneNumber Is Nothing Then m_ContactPhoneNumber = String.empty
			If m_XactwareStatusExportTypeDescription Is Nothing Then m_XactwareStatusExportTypeDescription = String.Empty
		End Sub
		#End Region
	End Class
End Namespace
