' Holds one inspection-ordering transmission record. Its fields cover ids, unit number, type, user
' and status ids, client reference and tracking numbers, an access key, order, sent and received
' dates, export, import and list XML, error text, a system-generated flag, and several policy and
' location fields. Each field is bound to a column by DataField and to a serialized member by
' DataMember, and DataTable ties the class to a company-connection table keyed on its id column.
' Setters go through the inherited SetFieldValue. The callbacks turn blank strings and empty dates
' into their null form before writing, then restore them after writing and after reading.
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports System.Runtime.Serialization

Namespace Objects.ThirdParty

    ''' <summary>
    ''' This class represents a National Risk Services Transmission.
    ''' </summary>
    <Serializable()>
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataLoader("Connection_Company", "NationalRiskServicesTransmission")>
    <DataTable("Connection_Company", "NationalRiskServicesTransmission", "nationalriskservicestransmission_id", "nationalriskservicestransmission_id")>
    <KnownType(GetType(InsuranceRiskServicesTransmissionError))>
    Public Class NationalRiskServicesTransmission
        Inherits InsPolicyObject

#Region "Member Variables"

        ''' <summary>
        ''' No initializer, so this is Nothing until the getter first runs or a value is set or
        ''' loaded. While Nothing, EmitDefaultValue:=False omits it from output.
        ''' </summary>
        <DataField("nationalriskservicestransmission_id")> _
        <DataMember(Name:="NationalRiskServicesTransmissionId", EmitDefaultValue:=False)> _
        Protected m_NationalRiskServicesTransmissionId As IdValue

        ''' <summary>
        ''' As with the other Integer and Boolean fields here, 0 or False is omitted on writing and
        ''' reads back as the same default, so these round-trip unchanged.
        ''' </summary>
        <DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> _
        Protected m_UnitNum As Integer

        ''' <summary>
        ''' This field and the two after it are Private, unlike the protected fields around them, so
        ''' subclasses must use their properties.
        ''' </summary>
        <DataField("thirdpartytype_id")> _
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyTypeId As Integer

        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Integer

        <DataField("thirdpartystatus_id")> _
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> _
        Private m_ThirdPartyStatusId As Integer

        ''' <summary>
        ''' This string and the eight normalized strings are handled by all three callbacks: blank
        ''' becomes Nothing before writing, and Nothing becomes String.Empty after writing or
        ''' reading.
        ''' </summary>
        <DataField("client_reference_number")> _
        <DataMember(Name:="ClientReferenceNumber", EmitDefaultValue:=False)> _
        Protected m_ClientReferenceNumber As String = String.Empty

        <DataField("tracking_number")> _
        <DataMember(Name:="TrackingNumber", EmitDefaultValue:=False)> _
        Protected m_TrackingNumber As String = String.Empty

        ''' <summary>
        ''' Stored as plain text in both the column and the serialized member. No encoding or
        ''' masking happens in this class.
        ''' </summary>
        <DataField("accesskey")> _
        <DataMember(Name:="Accesskey", EmitDefaultValue:=False)> _
        Protected m_Accesskey As String = String.Empty

        ''' <summary>
        ''' The only date here that the other transmission class lacks. It goes through the same
        ''' empty-to-nothing and back cycle as SentDate and ReceivedDate.
        ''' </summary>
        <DataField("order_on_date")> _
        <DataMember(Name:="OrderOnDate", EmitDefaultValue:=False)> _
        Protected m_OrderOnDate As InsDateTime

        <DataField("sent_date")> _
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)> _
        Protected m_SentDate As InsDateTime

        <DataField("received_date")> _
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> _
        Protected m_ReceivedDate As InsDateTime

        ''' <summary>
        ''' Both XML fields start as String.Empty, so getters return "" rather than Nothing until
        ''' something assigns Nothing directly.
        ''' </summary>
        <DataField("export_xml")> _
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> _
        Protected m_ExportXML As String = String.Empty

        <DataField("import_xml")> _
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> _
        Protected m_ImportXML As String = String.Empty

        ''' <summary>
        ''' Included in all three callbacks, although its checks come after DisplayAddress rather
        ''' than next to the other XML fields.
        ''' </summary>
        <DataField("list_xml")> _
        <DataMember(Name:="ListXML", EmitDefaultValue:=False)> _
        Protected m_ListXML As String = String.Empty

        ''' <summary>
        ''' Not handled by any callback. An empty error text is still written, and one missing from
        ''' incoming data stays Nothing after reading, because deserialization skips field
        ''' initializers.
        ''' </summary>
        <DataField("error_dscr")> _
        <DataMember(Name:="ErrorDescription", EmitDefaultValue:=False)> _
        Protected m_ErrorDescription As String = String.Empty

        ''' <summary>
        ''' The column name is system_generated_request, while the member is named
        ''' SystemGeneratedRequestIndicator. Renaming either side alone breaks that mapping.
        ''' </summary>
        <DataField("system_generated_request")> _
        <DataMember(Name:="SystemGeneratedRequestIndicator", EmitDefaultValue:=False)> _
        Protected m_SystemGeneratedRequestIndicator As Boolean

        ''' <summary>
        ''' From this field on, each DataField passes True as a second argument, which the earlier
        ''' fields do not.
        ''' </summary>
        <DataField("filename_header", True)> _
        <DataMember(Name:="FileNameHeader", EmitDefaultValue:=False)> _
        Protected m_FileNameHeader As String = String.Empty

        <DataField("policy_cancelled", True)> _
        <DataMember(Name:="PolicyCancelled", EmitDefaultValue:=False)> _
        Protected m_PolicyCancelled As Boolean

        ''' <summary>
        ''' Held as an Integer with no range check in this class. A value of 0 is omitted on writing
        ''' and reads back as 0.
        ''' </summary>
        <DataField("policy_legalcancelnotice", True)> _
        <DataMember(Name:="PolicyLegalCancelNotice", EmitDefaultValue:=False)> _
        Protected m_PolicyLegalCancelNotice As Integer

        <DataField("location_detailstatuscode_id", True)> _
        <DataMember(Name:="LocationDetailStatusCodeId", EmitDefaultValue:=False)> _
        Protected m_LocationDetailStatusCodeId As Integer

        ''' <summary>
        ''' Bound to the column named policy but serialized as PolicyNumber. The two names differ,
        ''' so keep each one when editing.
        ''' </summary>
        <DataField("policy", True)> _
        <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String = String.Empty

        ''' <summary>
        ''' Normalized by the callbacks like the other strings, so a blank address never reaches the
        ''' serialized output.
        ''' </summary>
        <DataField("display_address", True)> _
        <DataMember(Name:="DisplayAddress", EmitDefaultValue:=False)> _
        Protected m_DisplayAddress As String = String.Empty


#End Region

#Region "Public Properties"

        Public Property NationalRiskServicesTransmissionId() As IdValue
            Get
                ' Creates the id on first read, so this getter never returns Nothing. The created
                ' object is stored and returned on later reads.
                If ReferenceEquals(m_NationalRiskServicesTransmissionId, Nothing) Then
                    m_NationalRiskServicesTransmissionId = New IdValue()
                End If
                Return m_NationalRiskServicesTransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Passes the property's own name and True, the pattern every setter in this class
                ' follows. Keep the name string in step with the property.
                Me.SetFieldValue(m_NationalRiskServicesTransmissionId, value, "NationalRiskServicesTransmissionId", True)
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Integer
            Get
                Return m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Integer
            Get
                Return m_ThirdPartyStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property ClientReferenceNumber() As String
            Get
                Return m_ClientReferenceNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ClientReferenceNumber, Value, "ClientReferenceNumber", True)
            End Set
        End Property

        Public Property TrackingNumber() As String
            Get
                Return m_TrackingNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_TrackingNumber, Value, "TrackingNumber", True)
            End Set
        End Property

        Public Property Accesskey() As String
            Get
                Return m_Accesskey
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_Accesskey, Value, "Accesskey", True)
            End Set
        End Property

        Public Property OrderOnDate() As InsDateTime
            Get
                Return m_OrderOnDate
            End Get
            Set(ByVal Value As InsDateTime)
                ' Like every setter here, this goes through SetFieldValue rather than writing the
                ' field directly. That differs from the callbacks, which must assign fields
                ' directly.
                Me.SetFieldValue(m_OrderOnDate, Value, "OrderOnDate", True)
            End Set
        End Property

        Public Property SentDate() As InsDateTime
            Get
                Return m_SentDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_SentDate, Value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate() As InsDateTime
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal Value As InsDateTime)
                Me.SetFieldValue(m_ReceivedDate, Value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ExportXML() As String
            Get
                Return m_ExportXML
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ExportXML, Value, "ExportXML", True)
            End Set
        End Property

        Public Property ImportXML() As String
            Get
                Return m_ImportXML
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ImportXML, Value, "ImportXML", True)
            End Set
        End Property

        Public Property ListXML() As String
            Get
                Return m_ListXML
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ListXML, Value, "ListXML", True)
            End Set
        End Property

        Public Property ErrorDescription() As String
            Get
                Return m_ErrorDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_ErrorDescription, Value, "ErrorDescription", True)
            End Set
        End Property

        Public Property SystemGeneratedRequestIndicator() As Boolean
            Get
                Return m_SystemGeneratedRequestIndicator
            End Get
            Set(ByVal Value As Boolean)
                ' The name passed is the full SystemGeneratedRequestIndicator, matching the
                ' property, not the shorter column name.
                Me.SetFieldValue(m_SystemGeneratedRequestIndicator, Value, _
                                 "SystemGeneratedRequestIndicator", True)
            End Set
        End Property

        Public Property FileNameHeader() As String
            Get
                Return m_FileNameHeader
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_FileNameHeader, Value, _
                                 "FileNameHeader", True)
            End Set
        End Property

        Public Property PolicyCancelled() As Boolean
            Get
                Return m_PolicyCancelled
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(m_PolicyCancelled, Value, _
                                 "PolicyCancelled", True)
            End Set
        End Property

        Public Property PolicyLegalCancelNotice() As Integer
            Get
                Return m_PolicyLegalCancelNotice
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_PolicyLegalCancelNotice, Value, _
                                 "PolicyLegalCancelNotice", True)
            End Set
        End Property

        Public Property LocationDetailStatusCodeId() As Integer
            Get
                Return m_LocationDetailStatusCodeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(m_LocationDetailStatusCodeId, Value, "LocationDetailStatusCodeId", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_PolicyNumber, Value, "PolicyNumber", True)
            End Set
        End Property

        Public Property DisplayAddress() As String
            Get
                Return m_DisplayAddress
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(m_DisplayAddress, Value, "DisplayAddress", True)
            End Set
        End Property



#End Region

#Region "Methods"

        ''' <summary>
        ''' Calls before serializing type.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>
        ''' DO NOT USE "SetFieldValue" method in this method or any of the serialization methods.
        ''' You will cause a stack overflow on the server.
        ''' </remarks>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' IsNullOrWhiteSpace treats Nothing, "" and blanks alike. For example, ExportXML of "
            ' " is set to Nothing and omitted, then comes back as "" after writing, so blanks are
            ' not preserved.
            If (String.IsNullOrWhiteSpace(m_ExportXML)) Then
                m_ExportXML = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_ImportXML)) Then
                m_ImportXML = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_ClientReferenceNumber)) Then
                m_ClientReferenceNumber = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_TrackingNumber)) Then
                m_TrackingNumber = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_Accesskey)) Then
                m_Accesskey = Nothing
            End If

            ' FileNameHeader, PolicyNumber and DisplayAddress are normalized here even though
            ' their DataField carries the extra True argument.
            If (String.IsNullOrWhiteSpace(m_FileNameHeader)) Then
                m_FileNameHeader = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_PolicyNumber)) Then
                m_PolicyNumber = Nothing
            End If

            If (String.IsNullOrWhiteSpace(m_DisplayAddress)) Then
                m_DisplayAddress = Nothing
            End If
            ' ListXML is checked last among the strings. Its matching restore steps are also last
            ' in both later callbacks, so the three lists stay aligned.
            If (String.IsNullOrWhiteSpace(m_ListXML)) Then
                m_ListXML = Nothing
            End If

            ' Empty dates are switched to their nothing state so they are not written. OrderOnDate
            ' follows below, and all three dates are reversed after writing.
            If (m_SentDate.IsEmpty()) Then
                m_SentDate.SetToNothing()
            End If

            If (m_ReceivedDate.IsEmpty()) Then
                m_ReceivedDate.SetToNothing()
            End If

            ' Added after the two shared dates. The same field is restored in OnSerializedMethod
            ' and OnDeserializedMethod, so all three lists must change together.
            If (m_OrderOnDate.IsEmpty()) Then
                m_OrderOnDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Calls after the classes type has been serialized.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>
        ''' DO NOT USE "SetFieldValue" method in this method or any of the serialization methods.
        ''' You will cause a stack overflow on the server.
        ''' </remarks>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and returns each string nulled before writing to String.Empty.
            ' The object that was just serialized is therefore left with the same empty values it
            ' had before.
            If (ReferenceEquals(m_ExportXML, Nothing)) Then
                m_ExportXML = String.Empty
            End If

            If (ReferenceEquals(m_ImportXML, Nothing)) Then
                m_ImportXML = String.Empty
            End If

            If (ReferenceEquals(m_ClientReferenceNumber, Nothing)) Then
                m_ClientReferenceNumber = String.Empty
            End If

            If (ReferenceEquals(m_TrackingNumber, Nothing)) Then
                m_TrackingNumber = String.Empty
            End If

            If (ReferenceEquals(m_Accesskey, Nothing)) Then
                m_Accesskey = String.Empty
            End If

            If (ReferenceEquals(m_FileNameHeader, Nothing)) Then
                m_FileNameHeader = String.Empty
            End If

            If (ReferenceEquals(m_PolicyNumber, Nothing)) Then
                m_PolicyNumber = String.Empty
            End If

            If (ReferenceEquals(m_DisplayAddress, Nothing)) Then
                m_DisplayAddress = String.Empty
            End If

            ' Restores ListXML in the same position it was nulled, keeping the set of fields
            ' identical to OnSerializingMethod.
            If (ReferenceEquals(m_ListXML, Nothing)) Then
                m_ListXML = String.Empty
            End If

            If (m_SentDate.IsNothing()) Then
                m_SentDate.SetToEmpty()
            End If

            If (m_ReceivedDate.IsNothing()) Then
                m_ReceivedDate.SetToEmpty()
            End If

            ' Switches OrderOnDate back to empty, completing the reversal of the three date checks
            ' made before writing.
            If (m_OrderOnDate.IsNothing()) Then
                m_OrderOnDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' Calls after the classes type has been de-serialized.
        ''' </summary>
        ''' <param name="context"></param>
        ''' <remarks>
        ''' DO NOT USE "SetFieldValue" method in this method or any of the serialization methods.
        ''' You will cause a stack overflow on the server.
        ''' </remarks>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Deserialization does not run constructors or field initializers. Any of these
            ' strings absent from incoming data would otherwise remain Nothing, so each is reset
            ' to String.Empty.
            If (ReferenceEquals(m_ExportXML, Nothing)) Then
                m_ExportXML = String.Empty
            End If

            If (ReferenceEquals(m_ImportXML, Nothing)) Then
                m_ImportXML = String.Empty
            End If

            If (ReferenceEquals(m_ClientReferenceNumber, Nothing)) Then
                m_ClientReferenceNumber = String.Empty
            End If

            If (ReferenceEquals(m_TrackingNumber, Nothing)) Then
                m_TrackingNumber = String.Empty
            End If

            If (ReferenceEquals(m_Accesskey, Nothing)) Then
                m_Accesskey = String.Empty
            End If

            If (ReferenceEquals(m_FileNameHeader, Nothing)) Then
                m_FileNameHeader = String.Empty
            End If

            If (ReferenceEquals(m_PolicyNumber, Nothing)) Then
                m_PolicyNumber = String.Empty
            End If

            If (ReferenceEquals(m_DisplayAddress, Nothing)) Then
                m_DisplayAddress = String.Empty
            End If

            ' Handles a ListXML missing from incoming data, which is the usual case when the
            ' sender had left it blank.
            If (ReferenceEquals(m_ListXML, Nothing)) Then
                m_ListXML = String.Empty
            End If

            If (m_SentDate.IsNothing()) Then
                m_SentDate.SetToEmpty()
            End If

            If (m_ReceivedDate.IsNothing()) Then
                m_ReceivedDate.SetToEmpty()
            End If

            ' Brings all three dates to the same empty state a freshly serialized object has, so
            ' sending and receiving sides see matching values.
            If (m_OrderOnDate.IsNothing()) Then
                m_OrderOnDate.SetToEmpty()
            End If
        End Sub

#End Region

    End Class

End Namespace
