' Defines three serializable records: a transmission, report rows that point back to a
' transmission through the metrotransmission_id column, and link rows that pair a report id with
' an attachment id. Each backing field carries a DataField column name and a DataMember contract
' name. Every property setter hands its field to SetFieldValue2 from InsObject. Around
' serialization each class runs three hooks. OnSerializing turns blank strings and empty dates
' into Nothing so EmitDefaultValue:=False leaves them out, OnSerialized puts empty values back on
' the live object, and OnDeserialized fills anything absent with empty values on the receiving
' side.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty.Metro

#Region " MetroTransmission "

    ''' <summary>
    ''' Holds one transmission record keyed by metrotransmission_id, with paired slots numbered 1
    ''' and 2 for a request number, exported request XML, imported acknowledgement XML and their
    ''' timestamps. MetroTransmissionReport refers back to it through the same column name.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendor.example/common/objects/1.0"), DataTable("Connection_Company", "MetroTransmission", "metrotransmission_id", "metrotransmission_id")>
    Public Class MetroTransmission
        Inherits InsObject

#Region " Properties "

        ''' <summary>
        ''' The key stays Nothing until the property getter first reads it, and while it is Nothing
        ''' the data contract serializer omits it because EmitDefaultValue is False.
        ''' </summary>
        <DataField("metrotransmission_id"), DataMember(Name:="MetroTransmissionId", EmitDefaultValue:=False)>
        Protected m_MetroTransmissionId As IdValue

        ''' <summary>
        ''' An integer left at 0 is omitted from serialized output under EmitDefaultValue:=False and
        ''' reads back as 0 when absent, so 0 survives a round trip unchanged.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' These two fields are Private rather than Protected, unlike the fields around them, so a
        ''' derived class must go through ThirdPartyTypeId and ThirdPartyStatusId to reach these
        ''' values.
        ''' </summary>
        <DataField("thirdpartytype_id"), DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)>
        Private m_ThirdPartyTypeId As Integer

        <DataField("thirdpartystatus_id"), DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)>
        Private m_ThirdPartyStatusId As Integer

        ''' <summary>
        ''' String fields may hold Nothing, empty text or whitespace. The serialization hooks below
        ''' normalise them, so a whitespace-only value never reaches the output and reads back as
        ''' String.Empty.
        ''' </summary>
        <DataField("request1_number"), DataMember(Name:="Request1Number", EmitDefaultValue:=False)>
        Protected m_Request1Number As String

        <DataField("request2_number"), DataMember(Name:="Request2Number", EmitDefaultValue:=False)>
        Protected m_Request2Number As String

        ''' <summary>
        ''' Whole exported XML documents are kept as plain strings and serialized as text. Nothing
        ''' in the class parses or checks them.
        ''' </summary>
        <DataField("export_data_request1_xml"), DataMember(Name:="ExportDataRequest1XML", EmitDefaultValue:=False)>
        Protected m_ExportDataRequest1XML As String

        <DataField("export_data_request2_xml"), DataMember(Name:="ExportDataRequest2XML", EmitDefaultValue:=False)>
        Protected m_ExportDataRequest2XML As String

        <DataField("import_data_acknowledgement1_xml"), DataMember(Name:="ImportDataAcknowledgement1XML", EmitDefaultValue:=False)>
        Protected m_ImportDataAcknowledgement1XML As String

        <DataField("import_data_acknowledgement2_xml"), DataMember(Name:="ImportDataAcknowledgement2XML", EmitDefaultValue:=False)>
        Protected m_ImportDataAcknowledgement2XML As String

        ''' <summary>
        ''' There is a single error text for the record rather than one per request slot. A blank
        ''' value is dropped on serialization like the other strings.
        ''' </summary>
        <DataField("metro_file_error"), DataMember(Name:="MetroFileError", EmitDefaultValue:=False)>
        Protected m_MetroFileError As String

        ''' <summary>
        ''' False is the Boolean default, so it is left out of serialized output and is False again
        ''' when read back.
        ''' </summary>
        <DataField("forced_reorder_indicator"), DataMember(Name:="ForcedReorderIndicator", EmitDefaultValue:=False)>
        Protected m_ForcedReorderIndicator As Boolean

        ''' <summary>
        ''' The four InsDateTime stamps get no initial value here. The hooks rely on their IsEmpty
        ''' and IsNothing checks to switch between an empty state in memory and a nothing state
        ''' while writing.
        ''' </summary>
        <DataField("export_data_request1_datetime"), DataMember(Name:="ExportDataRequest1DateTime", EmitDefaultValue:=False)>
        Protected m_ExportDataRequest1DateTime As InsDateTime

        <DataField("export_data_request2_datetime"), DataMember(Name:="ExportDataRequest2DateTime", EmitDefaultValue:=False)>
        Protected m_ExportDataRequest2DateTime As InsDateTime

        <DataField("import_data_acknowledgement1_datetime"), DataMember(Name:="ImportDataAcknowledgement1DateTime", EmitDefaultValue:=False)>
        Protected m_ImportDataAcknowledgement1DateTime As InsDateTime

        <DataField("import_data_acknowledgement2_datetime"), DataMember(Name:="ImportDataAcknowledgement2DateTime", EmitDefaultValue:=False)>
        Protected m_ImportDataAcknowledgement2DateTime As InsDateTime

        <DataField("metro_process_number"), DataMember(Name:="MetroProcessNumber", EmitDefaultValue:=False)>
        Protected m_MetroProcessNumber As String

        <DataField("metro_confirm_number"), DataMember(Name:="MetroConfirmNumber", EmitDefaultValue:=False)>
        Protected m_MetroConfirmNumber As String

        <DataField("requester_user_id"), DataMember(Name:="RequesterUserId", EmitDefaultValue:=False)>
        Protected m_RequesterUserId As Integer

        ''' <summary>
        ''' 1/1/1800 is not the Date default, so despite EmitDefaultValue:=False this date is still
        ''' written out. The initializer only applies to instances built with New, and no hook below
        ''' resets it after deserialization.
        ''' </summary>
        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

        <DataField("last_modified_date"), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date = #1/1/1800#

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' The getter never returns Nothing: the first read creates a fresh IdValue and stores it
        ''' in the field, so callers can use the result directly.
        ''' </summary>
        Public Property MetroTransmissionId() As IdValue
            Get
                ' Reading the property therefore changes state. After any read the field is set,
                ' and from then on the serializer writes it instead of omitting it.
                If m_MetroTransmissionId Is Nothing Then m_MetroTransmissionId = New IdValue
                Return m_MetroTransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' The setter passes the backing field and the new value to SetFieldValue2 from
                ' InsObject instead of assigning directly. Every property in these classes follows
                ' the same route, so keep new properties on it to match the rest.
                SetFieldValue2(m_MetroTransmissionId, value)
            End Set
        End Property

        ''' <summary>
        ''' This property is declared without an access modifier, which in a VB class makes it
        ''' Public, the same as the ones marked Public explicitly.
        ''' </summary>
        Property ClaimControlId As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ClaimControlId, value)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ThirdPartyTypeId, value)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_ThirdPartyStatusId, value)
            End Set
        End Property

        Property Request1Number As String
            Get
                Return m_Request1Number
            End Get
            Set(value As String)
                SetFieldValue2(m_Request1Number, value)
            End Set
        End Property

        Property Request2Number As String
            Get
                Return m_Request2Number
            End Get
            Set(value As String)
                SetFieldValue2(m_Request2Number, value)
            End Set
        End Property

        ''' <summary>
        ''' Request slot 2 mirrors slot 1 field for field, and the serialization hooks treat both
        ''' slots alike.
        ''' </summary>
        Property ExportDataRequest1XML As String
            Get
                Return m_ExportDataRequest1XML
            End Get
            Set(value As String)
                SetFieldValue2(m_ExportDataRequest1XML, value)
            End Set
        End Property

        Property ExportDataRequest2XML As String
            Get
                Return m_ExportDataRequest2XML
            End Get
            Set(value As String)
                SetFieldValue2(m_ExportDataRequest2XML, value)
            End Set
        End Property

        Property ImportDataAcknowledgement1XML As String
            Get
                Return m_ImportDataAcknowledgement1XML
            End Get
            Set(value As String)
                SetFieldValue2(m_ImportDataAcknowledgement1XML, value)
            End Set
        End Property

        Property ImportDataAcknowledgement2XML As String
            Get
                Return m_ImportDataAcknowledgement2XML
            End Get
            Set(value As String)
                SetFieldValue2(m_ImportDataAcknowledgement2XML, value)
            End Set
        End Property

        Property MetroFileError As String
            Get
                Return m_MetroFileError
            End Get
            Set(value As String)
                SetFieldValue2(m_MetroFileError, value)
            End Set
        End Property

        Property ForcedReorderIndicator As Boolean
            Get
                Return m_ForcedReorderIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue2(m_ForcedReorderIndicator, value)
            End Set
        End Property

        ''' <summary>
        ''' Unlike the id getters, the date getters return the field as it is, with no lazy
        ''' creation.
        ''' </summary>
        Public Property ExportDataRequest1DateTime() As InsDateTime
            Get
                Return m_ExportDataRequest1DateTime
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue2(m_ExportDataRequest1DateTime, value)
            End Set
        End Property

        Public Property ExportDataRequest2DateTime() As InsDateTime
            Get
                Return m_ExportDataRequest2DateTime
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue2(m_ExportDataRequest2DateTime, value)
            End Set
        End Property

        Public Property ImportDataAcknowledgement1DateTime() As InsDateTime
            Get
                Return m_ImportDataAcknowledgement1DateTime
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue2(m_ImportDataAcknowledgement1DateTime, value)
            End Set
        End Property

        Public Property ImportDataAcknowledgement2DateTime() As InsDateTime
            Get
                Return m_ImportDataAcknowledgement2DateTime
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue2(m_ImportDataAcknowledgement2DateTime, value)
            End Set
        End Property

        Public Property MetroProcessNumber() As String
            Get
                Return m_MetroProcessNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_MetroProcessNumber, value)
            End Set
        End Property

        Public Property MetroConfirmNumber() As String
            Get
                Return m_MetroConfirmNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_MetroConfirmNumber, value)
            End Set
        End Property

        Property RequesterUserId As Integer
            Get
                Return m_RequesterUserId
            End Get
            Set(value As Integer)
                SetFieldValue2(m_RequesterUserId, value)
            End Set
        End Property

        ''' <summary>
        ''' Returns the 1/1/1800 initial value until something sets it or a load replaces it.
        ''' </summary>
        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_PCAddedDate, value)
            End Set
        End Property

        Public Property LastModifiedDate() As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_LastModifiedDate, value)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Runs just before the serializer reads the fields. Any string that is Nothing, empty or
        ''' only whitespace becomes Nothing, and any empty date is switched to its nothing state, so
        ''' EmitDefaultValue:=False drops them from the output. For example, Request1Number = "   "
        ''' becomes Nothing, and no Request1Number member is written.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' IsNullOrWhiteSpace also matches text made only of spaces, tabs or line breaks, so
            ' such values are discarded too, not just empty ones.
            If String.IsNullOrWhiteSpace(m_Request1Number) Then m_Request1Number = Nothing
            If String.IsNullOrWhiteSpace(m_Request2Number) Then m_Request2Number = Nothing
            If String.IsNullOrWhiteSpace(m_ExportDataRequest1XML) Then m_ExportDataRequest1XML = Nothing
            If String.IsNullOrWhiteSpace(m_ExportDataRequest2XML) Then m_ExportDataRequest2XML = Nothing
            If String.IsNullOrWhiteSpace(m_ImportDataAcknowledgement1XML) Then m_ImportDataAcknowledgement1XML = Nothing
            If String.IsNullOrWhiteSpace(m_ImportDataAcknowledgement2XML) Then m_ImportDataAcknowledgement2XML = Nothing
            If String.IsNullOrWhiteSpace(m_MetroFileError) Then m_MetroFileError = Nothing
            If String.IsNullOrWhiteSpace(m_MetroProcessNumber) Then m_MetroProcessNumber = Nothing
            If String.IsNullOrWhiteSpace(m_MetroConfirmNumber) Then m_MetroConfirmNumber = Nothing
            ' Dates are changed in place with SetToNothing rather than replaced, which matches the
            ' IsNothing test that OnSerializedMethod applies afterwards.
            If m_ExportDataRequest1DateTime.IsEmpty Then m_ExportDataRequest1DateTime.SetToNothing()
            If m_ExportDataRequest2DateTime.IsEmpty Then m_ExportDataRequest2DateTime.SetToNothing()
            If m_ImportDataAcknowledgement1DateTime.IsEmpty Then m_ImportDataAcknowledgement1DateTime.SetToNothing()
            If m_ImportDataAcknowledgement2DateTime.IsEmpty Then m_ImportDataAcknowledgement2DateTime.SetToNothing()

        End Sub

        ''' <summary>
        ''' Runs after writing finishes and undoes the Nothing markers on the live object, so code
        ''' using it afterwards sees String.Empty and empty dates. The original whitespace is not
        ''' restored: a value of "  " before serialization is String.Empty after it.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            ' Only Nothing is tested here. After OnSerializingMethod that covers exactly the
            ' values it cleared, plus any that were already Nothing.
            If m_Request1Number Is Nothing Then m_Request1Number = String.Empty
            If m_Request2Number Is Nothing Then m_Request2Number = String.Empty
            If m_ExportDataRequest1XML Is Nothing Then m_ExportDataRequest1XML = String.Empty
            If m_ExportDataRequest2XML Is Nothing Then m_ExportDataRequest2XML = String.Empty
            If m_ImportDataAcknowledgement1XML Is Nothing Then m_ImportDataAcknowledgement1XML = String.Empty
            If m_ImportDataAcknowledgement2XML Is Nothing Then m_ImportDataAcknowledgement2XML = String.Empty
            If m_MetroFileError Is Nothing Then m_MetroFileError = String.Empty
            If m_MetroProcessNumber Is Nothing Then m_MetroProcessNumber = String.Empty
            If m_MetroConfirmNumber Is Nothing Then m_MetroConfirmNumber = String.Empty
            ' A date put into its nothing state before writing is switched back with SetToEmpty.
            If m_ExportDataRequest1DateTime.IsNothing Then m_ExportDataRequest1DateTime.SetToEmpty()
            If m_ExportDataRequest2DateTime.IsNothing Then m_ExportDataRequest2DateTime.SetToEmpty()
            If m_ImportDataAcknowledgement1DateTime.IsNothing Then m_ImportDataAcknowledgement1DateTime.SetToEmpty()
            If m_ImportDataAcknowledgement2DateTime.IsNothing Then m_ImportDataAcknowledgement2DateTime.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Runs after the object is read. Members absent from the input leave their fields Nothing,
        ''' so the same fills as OnSerializedMethod give a received object String.Empty for each of
        ''' these strings and an empty state for each of these dates. The id fields, integers, the
        ''' Boolean and the two Date fields are not touched here.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            ' Keep this list in step with OnSerializingMethod and OnSerializedMethod. A string
            ' added to one list but not the others may arrive as Nothing.
            If m_Request1Number Is Nothing Then m_Request1Number = String.Empty
            If m_Request2Number Is Nothing Then m_Request2Number = String.Empty
            If m_ExportDataRequest1XML Is Nothing Then m_ExportDataRequest1XML = String.Empty
            If m_ExportDataRequest2XML Is Nothing Then m_ExportDataRequest2XML = String.Empty
            If m_ImportDataAcknowledgement1XML Is Nothing Then m_ImportDataAcknowledgement1XML = String.Empty
            If m_ImportDataAcknowledgement2XML Is Nothing Then m_ImportDataAcknowledgement2XML = String.Empty
            If m_MetroFileError Is Nothing Then m_MetroFileError = String.Empty
            If m_MetroProcessNumber Is Nothing Then m_MetroProcessNumber = String.Empty
            If m_MetroConfirmNumber Is Nothing Then m_MetroConfirmNumber = String.Empty
            ' Dates get the same handling as on the sending side, so both ends see empty dates
            ' rather than dates in the nothing state.
            If m_ExportDataRequest1DateTime.IsNothing Then m_ExportDataRequest1DateTime.SetToEmpty()
            If m_ExportDataRequest2DateTime.IsNothing Then m_ExportDataRequest2DateTime.SetToEmpty()
            If m_ImportDataAcknowledgement1DateTime.IsNothing Then m_ImportDataAcknowledgement1DateTime.SetToEmpty()
            If m_ImportDataAcknowledgement2DateTime.IsNothing Then m_ImportDataAcknowledgement2DateTime.SetToEmpty()

        End Sub

#End Region

    End Class

#End Region

#Region " MetroTransmissionReport "

    ''' <summary>
    ''' Holds one report row per metrotransmissionreport_id, tied to a transmission by the
    ''' metrotransmission_id column that MetroTransmission uses as its key. It carries transaction
    ''' and control numbers, two status texts, a request type and a completion date.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendor.example/common/objects/1.0"), DataTable("Connection_Company", "MetroTransmissionReport", "metrotransmissionreport_id", "metrotransmissionreport_id")>
    Public Class MetroTransmissionReport
        Inherits InsObject

#Region " Properties "

        <DataField("metrotransmissionreport_id"), DataMember(Name:="MetroTransmissionReportId", EmitDefaultValue:=False)>
        Protected m_MetroTransmissionReportId As IdValue

        ''' <summary>
        ''' This field refers to MetroTransmission.MetroTransmissionId by the same column name. Like
        ''' the report's own id, its getter creates it lazily.
        ''' </summary>
        <DataField("metrotransmission_id"), DataMember(Name:="MetroTransmissionId", EmitDefaultValue:=False)>
        Protected m_MetroTransmissionId As IdValue

        <DataField("transaction_number"), DataMember(Name:="TransactionNumber", EmitDefaultValue:=False)>
        Protected m_TransactionNumber As String

        <DataField("status_dscr"), DataMember(Name:="StatusDscr", EmitDefaultValue:=False)>
        Protected m_StatusDscr As String

        ''' <summary>
        ''' The contract name UnusualStatusDescription differs from the abbreviated column name
        ''' unusual_status_dscr, so serialized data and stored data use different names for this
        ''' value.
        ''' </summary>
        <DataField("unusual_status_dscr"), DataMember(Name:="UnusualStatusDescription", EmitDefaultValue:=False)>
        Protected m_UnusualStatusDescription As String

        ''' <summary>
        ''' Stored as a Byte, so values are limited to 0 through 255. A 0 is left out of serialized
        ''' output and reads back as 0.
        ''' </summary>
        <DataField("metrorequesttype_id"), DataMember(Name:="MetroRequestTypeId", EmitDefaultValue:=False)>
        Protected m_MetroRequestTypeId As Byte

        ''' <summary>
        ''' This is the only date in the report that gets the empty/nothing swap in the hooks. The
        ''' two Date fields below are plain values, written whenever they differ from the Date
        ''' default, which 1/1/1800 does.
        ''' </summary>
        <DataField("completed_date"), DataMember(Name:="CompletedDate", EmitDefaultValue:=False)>
        Protected m_CompletedDate As InsDateTime

        <DataField("metro_control_number"), DataMember(Name:="MetroControlNumber", EmitDefaultValue:=False)>
        Protected m_MetroControlNumber As String

        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

        <DataField("last_modified_date"), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date = #1/1/1800#

#End Region

#Region " Public Methods "

        Public Property MetroTransmissionReportId() As IdValue
            Get
                If m_MetroTransmissionReportId Is Nothing Then m_MetroTransmissionReportId = New IdValue
                Return m_MetroTransmissionReportId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue2(m_MetroTransmissionReportId, value)
            End Set
        End Property

        ''' <summary>
        ''' The getter creates an IdValue on first read, so reading a report's transmission id marks
        ''' the field as set for serialization even when no transmission was assigned.
        ''' </summary>
        Public Property MetroTransmissionId() As IdValue
            Get
                If m_MetroTransmissionId Is Nothing Then m_MetroTransmissionId = New IdValue
                Return m_MetroTransmissionId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue2(m_MetroTransmissionId, value)
            End Set
        End Property

        Public Property TransactionNumber() As String
            Get
                Return m_TransactionNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_TransactionNumber, value)
            End Set
        End Property

        Public Property StatusDscr() As String
            Get
                Return m_StatusDscr
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_StatusDscr, value)
            End Set
        End Property

        Public Property UnusualStatusDescription() As String
            Get
                Return m_UnusualStatusDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_UnusualStatusDescription, value)
            End Set
        End Property

        Public Property MetroRequestTypeId() As Byte
            Get
                Return m_MetroRequestTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue2(m_MetroRequestTypeId, value)
            End Set
        End Property

        ''' <summary>
        ''' Returned without lazy creation; the serialization hooks handle its empty state.
        ''' </summary>
        Public Property CompletedDate() As InsDateTime
            Get
                Return m_CompletedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue2(m_CompletedDate, value)
            End Set
        End Property

        Public Property MetroControlNumber() As String
            Get
                Return m_MetroControlNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_MetroControlNumber, value)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_PCAddedDate, value)
            End Set
        End Property

        Public Property LastModifiedDate() As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_LastModifiedDate, value)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' Applies the same blank-to-Nothing step as MetroTransmission, over the report's four
        ''' strings and CompletedDate.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_TransactionNumber) Then m_TransactionNumber = Nothing
            If String.IsNullOrWhiteSpace(m_StatusDscr) Then m_StatusDscr = Nothing
            If String.IsNullOrWhiteSpace(m_UnusualStatusDescription) Then m_UnusualStatusDescription = Nothing
            If String.IsNullOrWhiteSpace(m_MetroControlNumber) Then m_MetroControlNumber = Nothing
            If m_CompletedDate.IsEmpty Then m_CompletedDate.SetToNothing()

        End Sub

        ''' <summary>
        ''' Restores String.Empty and an empty CompletedDate on the instance just written. A
        ''' whitespace-only status text is left as String.Empty rather than its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_TransactionNumber Is Nothing Then m_TransactionNumber = String.Empty
            If m_StatusDscr Is Nothing Then m_StatusDscr = String.Empty
            If m_UnusualStatusDescription Is Nothing Then m_UnusualStatusDescription = String.Empty
            If m_MetroControlNumber Is Nothing Then m_MetroControlNumber = String.Empty
            If m_CompletedDate.IsNothing Then m_CompletedDate.SetToEmpty()

        End Sub

        ''' <summary>
        ''' Gives a received report String.Empty for any missing string and an empty CompletedDate.
        ''' The ids and MetroRequestTypeId are left as read.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_TransactionNumber Is Nothing Then m_TransactionNumber = String.Empty
            If m_StatusDscr Is Nothing Then m_StatusDscr = String.Empty
            If m_UnusualStatusDescription Is Nothing Then m_UnusualStatusDescription = String.Empty
            If m_MetroControlNumber Is Nothing Then m_MetroControlNumber = String.Empty
            If m_CompletedDate.IsNothing Then m_CompletedDate.SetToEmpty()

        End Sub

#End Region

    End Class

#End Region

#Region " MetroTransmissionReportAttachmentLink "

    ''' <summary>
    ''' Joins a report to an attachment. Its only id fields are the report id and the attachment id,
    ''' both named in the DataTable attribute, with an empty string where the other two classes name
    ''' their own id column.
    ''' </summary>
    <Serializable(), DataContract(Namespace:="http://www.vendor.example/common/objects/1.0"), DataTable("Connection_Company", "MetroTransmissionReportAttachmentLink", "", "metrotransmissionreport_id", "attachment_id")>
    Public Class MetroTransmissionReportAttachmentLink
        Inherits InsObject

#Region " Properties "

        ''' <summary>
        ''' Matches the metrotransmissionreport_id key of MetroTransmissionReport.
        ''' </summary>
        <DataField("metrotransmissionreport_id"), DataMember(Name:="MetroTransmissionReportId", EmitDefaultValue:=False)>
        Protected m_MetroTransmissionReportId As IdValue

        <DataField("attachment_id"), DataMember(Name:="AttachmentId", EmitDefaultValue:=False)>
        Protected m_AttachmentId As IdValue

        ''' <summary>
        ''' This is the only string in the class, and it goes through the same
        ''' blank-to-Nothing-to-empty cycle as the strings in the other classes.
        ''' </summary>
        <DataField("image_link"), DataMember(Name:="ImageLink", EmitDefaultValue:=False)>
        Protected m_ImageLink As String

        <DataField("pcadded_date"), DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As Date = #1/1/1800#

        <DataField("last_modified_date"), DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As Date = #1/1/1800#

#End Region

#Region " Public Methods "

        ''' <summary>
        ''' The getter makes a new IdValue when the field is Nothing, so the link's report id is
        ''' never returned as Nothing.
        ''' </summary>
        Public Property MetroTransmissionReportId() As IdValue
            Get
                If m_MetroTransmissionReportId Is Nothing Then m_MetroTransmissionReportId = New IdValue
                Return m_MetroTransmissionReportId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue2(m_MetroTransmissionReportId, value)
            End Set
        End Property

        ''' <summary>
        ''' Lazy like the other id getters: reading it before assignment leaves a new IdValue in the
        ''' field.
        ''' </summary>
        Public Property AttachmentId() As IdValue
            Get
                If m_AttachmentId Is Nothing Then m_AttachmentId = New IdValue
                Return m_AttachmentId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue2(m_AttachmentId, value)
            End Set
        End Property

        Public Property ImageLink() As String
            Get
                Return m_ImageLink
            End Get
            Set(ByVal value As String)
                SetFieldValue2(m_ImageLink, value)
            End Set
        End Property

        Public Property PCAddedDate() As Date
            Get
                Return m_PCAddedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_PCAddedDate, value)
            End Set
        End Property

        Public Property LastModifiedDate() As Date
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As Date)
                SetFieldValue2(m_LastModifiedDate, value)
            End Set
        End Property

#End Region

#Region " Serialization "

        ''' <summary>
        ''' A blank or whitespace-only ImageLink is left out of serialized output.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If String.IsNullOrWhiteSpace(m_ImageLink) Then m_ImageLink = Nothing

        End Sub

        ''' <summary>
        ''' Puts String.Empty back, so the live object holds no Nothing in ImageLink after writing.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If m_ImageLink Is Nothing Then m_ImageLink = String.Empty

        End Sub

        ''' <summary>
        ''' An ImageLink missing from the input reads as String.Empty, never Nothing.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If m_ImageLink Is Nothing Then m_ImageLink = String.Empty

        End Sub

#End Region

    End Class

#End Region

End Namespace
