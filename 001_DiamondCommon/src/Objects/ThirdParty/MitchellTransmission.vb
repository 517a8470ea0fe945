' Holds one transmission record for a third-party exchange, mapped to the mitchelltransmission
' table of the Connection_Company data source with mitchelltransmission_id as its key, together
' with two child collections of appraiser assignments and appraisal details. Every setter passes
' through the inherited SetFieldValue, while the id and both collections are created on first read
' so their getters never return Nothing. Children exposes the two collections by name with getter
' and setter delegates. Three serialization callbacks share the seven string fields: blanks become
' Nothing just before writing so they are left out, then revert to String.Empty after writing and
' after reading.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<KnownType(GetType(MitchellAppraiserAssignment)), KnownType(GetType(MitchellAppraisalDetail)), DataLoader("Connection_Company", "MitchellTransmission"), DataTable("Connection_Company", "MitchellTransmission", "mitchelltransmission_id", New String() {"mitchelltransmission_id"})> _
Partial Public Class MitchellTransmission
    Inherits InsTableObject

#Region " Member Variables "

    ''' <summary>
    ''' Each field pairs a DataField column name with a DataMember name; because EmitDefaultValue is
    ''' False, a zero number, a False flag or a Nothing value is left out of serialized output, so a
    ''' reader sees it as absent rather than as zero.
    ''' </summary>
    <Diamond.Common.Attributes.DataField("mitchelltransmission_id"), DataMember(Name:="MitchellTransmissionId", EmitDefaultValue:=False)> _
	Protected m_MitchellTransmissionId As IdValue
	<Diamond.Common.Attributes.DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
	Protected m_ClaimControlId As Int32
	<Diamond.Common.Attributes.DataField("claimant_num"), DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> _
	Protected m_ClaimantNum As Int32
	<Diamond.Common.Attributes.DataField("claimfeature_num"), DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> _
	Protected m_ClaimFeatureNum As Int32
	<Diamond.Common.Attributes.DataField("claimcontrolvehicle_num"), DataMember(Name:="ClaimControlVehicleNum", EmitDefaultValue:=False)> _
	Protected m_ClaimControlVehicleNum As Int32
	<Diamond.Common.Attributes.DataField("thirdpartytype_id"), DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
	Private m_ThirdPartyTypeId As Int32
	<Diamond.Common.Attributes.DataField("thirdpartystatus_id"), DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
	Private m_ThirdPartyStatusId As Int32
	''' <summary>
	''' String fields start as String.Empty, and the callbacks below restore that after every write
	''' and read, so code outside serialization can treat them as never Nothing.
	''' </summary>
	<Diamond.Common.Attributes.DataField("export_xml"), DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
	Protected m_ExportXML As String = String.Empty
	<Diamond.Common.Attributes.DataField("import_xml"), DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
	Protected m_ImportXML As String = String.Empty
	<Diamond.Common.Attributes.DataField("users_id"), DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
	Private m_UsersId As Int32
	<Diamond.Common.Attributes.DataField("status_code"), DataMember(Name:="StatusCode", EmitDefaultValue:=False)> _
	Protected m_StatusCode As String = String.Empty
	<Diamond.Common.Attributes.DataField("error_code"), DataMember(Name:="ErrorCode", EmitDefaultValue:=False)> _
	Protected m_ErrorCode As String = String.Empty
	<Diamond.Common.Attributes.DataField("error_dscr"), DataMember(Name:="ErrorDscr", EmitDefaultValue:=False)> _
	Protected m_ErrorDscr As String = String.Empty
	<Diamond.Common.Attributes.DataField("system_generated_request"), DataMember(Name:="SystemGeneratedRequest", EmitDefaultValue:=False)> _
	Protected m_SystemGeneratedRequest As Boolean
	''' <summary>
	''' SentDate and ReceivedDate have no initializer and no lazy getter, so they stay Nothing until
	''' set or loaded.
	''' </summary>
	<Diamond.Common.Attributes.DataField("sent_date"), DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
	Protected m_SentDate As InsDateTime
	<Diamond.Common.Attributes.DataField("received_date"), DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
	Protected m_ReceivedDate As InsDateTime
	<Diamond.Common.Attributes.DataField("event_code"), DataMember(Name:="EventCode", EmitDefaultValue:=False)> _
	Protected m_EventCode As String = String.Empty
	<Diamond.Common.Attributes.DataField("estimate_xml"), DataMember(Name:="EstimateXML", EmitDefaultValue:=False)> _
	Protected m_EstimateXML As String = String.Empty

#End Region

	''' <summary>
	''' Not a data member, so it is Nothing after deserialization and is rebuilt on the next read of
	''' Children.
	''' </summary>
	<NonSerialized()> Private m_Children As Children(Of MitchellTransmission)

	Public Property MitchellTransmissionId() As IdValue
		Get
			' Lazily creates an empty IdValue so callers can read the key without a null check;
			' the new instance is stored in the field directly, not through SetFieldValue.
			If m_MitchellTransmissionId Is Nothing Then
				m_MitchellTransmissionId = New IdValue()
			End If
			Return m_MitchellTransmissionId
		End Get
		Set(ByVal value As IdValue)
			' Every scalar setter in this class passes True as the last SetFieldValue argument,
			' while the two collection setters pass False.
			SetFieldValue(Of IdValue)(m_MitchellTransmissionId, value, "MitchellTransmissionId", True)
		End Set
	End Property
	Public Property ClaimControlId() As Int32
		Get
			Return m_ClaimControlId
		End Get
		Set(ByVal value As Int32)
			SetFieldValue(Of Int32)(m_ClaimControlId, value, "ClaimControlId", True)
		End Set
	End Property
	Public Property ClaimantNum() As Int32
		Get
			Return m_ClaimantNum
		End Get
		Set(ByVal value As Int32)
			SetFieldValue(Of Int32)(m_ClaimantNum, value, "ClaimantNum", True)
		End Set
	End Property
	Public Property ClaimFeatureNum() As Int32
		Get
			Return m_ClaimFeatureNum
		End Get
		Set(ByVal value As Int32)
			SetFieldValue(Of Int32)(m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
		End Set
	End Property
	Public Property ClaimControlVehicleNum() As Int32
		Get
			Return m_ClaimControlVehicleNum
		End Get
		Set(ByVal value As Int32)
			SetFieldValue(Of Int32)(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
		End Set
	End Property
	Public Property ThirdPartyTypeId() As Int32
		Get
			Return m_ThirdPartyTypeId
		End Get
		Set(ByVal value As Int32)
			SetFieldValue(Of Int32)(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
		End Set
	End Property
	Public Property ThirdPartyStatusId() As Int32
		Get
			Return m_ThirdPartyStatusId
		End Get
		Set(ByVal value As Int32)
			SetFieldValue(Of Int32)(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
		End Set
	End Property
	Public Property ExportXML() As String
		Get
			Return m_ExportXML
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_ExportXML, value, "ExportXML", True)
		End Set
	End Property
	Public Property ImportXML() As String
		Get
			Return m_ImportXML
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_ImportXML, value, "ImportXML", True)
		End Set
	End Property
	Public Property UsersId() As Int32
		Get
			Return m_UsersId
		End Get
		Set(ByVal value As Int32)
			SetFieldValue(Of Int32)(m_UsersId, value, "UsersId", True)
		End Set
	End Property
	Public Property StatusCode() As String
		Get
			Return m_StatusCode
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_StatusCode, value, "StatusCode", True)
		End Set
	End Property
	Public Property ErrorCode() As String
		Get
			Return m_ErrorCode
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_ErrorCode, value, "ErrorCode", True)
		End Set
	End Property
	Public Property ErrorDscr() As String
		Get
			Return m_ErrorDscr
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_ErrorDscr, value, "ErrorDscr", True)
		End Set
	End Property
	Public Property SystemGeneratedRequest() As Boolean
		Get
			Return m_SystemGeneratedRequest
		End Get
		Set(ByVal value As Boolean)
			SetFieldValue(Of Boolean)(m_SystemGeneratedRequest, value, "SystemGeneratedRequest", True)
		End Set
	End Property
	Public Property SentDate() As InsDateTime
		Get
			Return m_SentDate
		End Get
		Set(ByVal value As InsDateTime)
			SetFieldValue(Of InsDateTime)(m_SentDate, value, "SentDate", True)
		End Set
	End Property
	Public Property ReceivedDate() As InsDateTime
		Get
			Return m_ReceivedDate
		End Get
		Set(ByVal value As InsDateTime)
			SetFieldValue(Of InsDateTime)(m_ReceivedDate, value, "ReceivedDate", True)
		End Set
	End Property
	Public Property EventCode() As String
		Get
			Return m_EventCode
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_EventCode, value, "EventCode", True)
		End Set
	End Property
	Public Property EstimateXML() As String
		Get
			Return m_EstimateXML
		End Get
		Set(ByVal value As String)
			SetFieldValue(Of String)(m_EstimateXML, value, "EstimateXML", True)
		End Set
	End Property
	<System.Runtime.Serialization.DataMember(Name:="MitchellAppraiserAssignment", EmitDefaultValue:=False)>
	Protected m_MitchellAppraiserAssignment As InsCollection(Of MitchellAppraiserAssignment)

	Public Property MitchellAppraiserAssignment() As InsCollection(Of MitchellAppraiserAssignment)
		Get
			' Created on first read and assigned straight to the field, so merely reading an empty
			' collection never goes through SetFieldValue.
			If m_MitchellAppraiserAssignment Is Nothing Then
				m_MitchellAppraiserAssignment = New InsCollection(Of MitchellAppraiserAssignment)()
			End If
			Return m_MitchellAppraiserAssignment
		End Get
		Set(ByVal value As InsCollection(Of MitchellAppraiserAssignment))
			SetFieldValue(Of InsCollection(Of MitchellAppraiserAssignment))(m_MitchellAppraiserAssignment, value, "MitchellAppraiserAssignment", False)
		End Set
	End Property
	<System.Runtime.Serialization.DataMember(Name:="MitchellAppraisalDetail", EmitDefaultValue:=False)>
	Protected m_MitchellAppraisalDetail As InsCollection(Of MitchellAppraisalDetail)
	Public Property MitchellAppraisalDetail() As InsCollection(Of MitchellAppraisalDetail)
		Get
			If m_MitchellAppraisalDetail Is Nothing Then
				m_MitchellAppraisalDetail = New InsCollection(Of MitchellAppraisalDetail)()
			End If
			Return m_MitchellAppraisalDetail
		End Get
		Set(ByVal value As InsCollection(Of MitchellAppraisalDetail))
			SetFieldValue(Of InsCollection(Of MitchellAppraisalDetail))(m_MitchellAppraisalDetail, value, "MitchellAppraisalDetail", False)
		End Set
	End Property

	Public Overrides ReadOnly Property Children() As Children
		Get
			' Built once per instance: it starts from the base Children and adds both collections
			' under their property names, each with a getter and a setter delegate, so they can be
			' reached and replaced by name.
			If m_Children Is Nothing Then
				m_Children = New Children(Of MitchellTransmission)(MyBase.Children)
				' The getter delegate goes through the property, so reading a child via Children
				' creates its empty collection if none exists yet.
				m_Children.Add(Of InsCollection(Of MitchellAppraiserAssignment))("MitchellAppraiserAssignment", Function(x) x.MitchellAppraiserAssignment, Sub(x, y) x.MitchellAppraiserAssignment = y)
				m_Children.Add(Of InsCollection(Of MitchellAppraisalDetail))("MitchellAppraisalDetail", Function(x) x.MitchellAppraisalDetail, Sub(x, y) x.MitchellAppraisalDetail = y)
			End If
			Return m_Children
		End Get
	End Property

	<OnSerializing()> _
	Friend Sub OnSerializingMethod(context As StreamingContext)
		' Runs just before writing; turning empty or whitespace-only text into Nothing lets
		' EmitDefaultValue:=False drop the member, e.g. an ErrorCode of "  " becomes Nothing and
		' is not written.
		If String.IsNullOrWhiteSpace(m_ExportXML) Then
			m_ExportXML = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_ImportXML) Then
			m_ImportXML = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_StatusCode) Then
			m_StatusCode = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_ErrorCode) Then
			m_ErrorCode = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_ErrorDscr) Then
			m_ErrorDscr = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_EventCode) Then
			m_EventCode = Nothing
		End If

		If String.IsNullOrWhiteSpace(m_EstimateXML) Then
			m_EstimateXML = Nothing
		End If
	End Sub

	<OnSerialized()> _
	Friend Sub OnSerializedMethod(context As StreamingContext)
		' Runs after writing and puts String.Empty back in each field nulled above; a value that
		' was only whitespace, such as "  ", therefore comes back as "" rather than its original
		' spaces.
		If m_ExportXML Is Nothing Then
			m_ExportXML = String.Empty
		End If

		If m_ImportXML Is Nothing Then
			m_ImportXML = String.Empty
		End If

		If m_StatusCode Is Nothing Then
			m_StatusCode = String.Empty
		End If

		If m_StatusCode Is Nothing Then
			m_StatusCode = String.Empty
		End If

		If m_ErrorCode Is Nothing Then
			m_ErrorCode = String.Empty
		End If

		If m_ErrorDscr Is Nothing Then
			m_ErrorDscr = String.Empty
		End If

		If m_EventCode Is Nothing Then
			m_EventCode = String.Empty
		End If

		If m_EstimateXML Is Nothing Then
			m_EstimateXML = String.Empty
		End If
	End Sub

	<OnDeserialized()> _
	Friend Sub OnDeserializedMethod(context As StreamingContext)
		' Members absent from the input leave their field Nothing, since field initializers do not
		' run when the data contract serializer creates the object, so each string is reset to
		' String.Empty here.
		If m_ExportXML Is Nothing Then
			m_ExportXML = String.Empty
		End If

		If m_ImportXML Is Nothing Then
			m_ImportXML = String.Empty
		End If

		If m_StatusCode Is Nothing Then
			m_StatusCode = String.Empty
		End If

		If m_ErrorCode Is Nothing Then
			m_ErrorCode = String.Empty
		End If

		If m_ErrorDscr Is Nothing Then
			m_ErrorDscr = String.Empty
		End If

		If m_EventCode Is Nothing Then
			m_EventCode = String.Empty
		End If

		If m_EstimateXML Is Nothing Then
			m_EstimateXML = String.Empty
		End If
	End Sub

End Class
End Namespace
