' Holds one third-party transmission record as a data-contract object that inherits
' InsPolicyObject: scalar fields map to columns through DataField and are assigned through the
' inherited SetFieldValue. The record also owns four child collections and a single
' DriverRiskAlert. The Children property registers each of these with a getter and setter lambda
' so the base class can reach them by name. Three serialization callbacks work as a set. Before
' writing, blank strings and empty dates are switched to their null forms so
' EmitDefaultValue:=False leaves them out. After writing or reading, the empty forms are put back,
' so code outside serialization sees String.Empty rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataLoader("Connection_Company", "TransUnionTransmission")>
    <DataTable("Connection_Company", "TransUnionTransmission", "transuniontransmission_id", "transuniontransmission_id")> _
    <KnownType(GetType(TransUnionTransmissionMismatchAlert))>
    <KnownType(GetType(TransUnionTransmissionRVPImportedDriver))>
    <KnownType(GetType(TransUnionTransmissionRVPMessage))>
    <Serializable()> _
    Partial Public Class TransUnionTransmission
        Inherits InsPolicyObject

#Region " Constructors "
        ''' <summary>
        ''' Strings start as String.Empty, the same value the serialization callbacks restore, so
        ''' readers of a new object get non-null text. The two type ids start at -1 instead of 0.
        ''' Because EmitDefaultValue:=False drops only the type default, -1 is still written out.
        ''' ExportXML and ImportXML are not set here, so on a new object they read as Nothing until
        ''' a serialization callback runs.
        ''' </summary>
        Public Sub New()

            m_ReferenceNumber = String.Empty
            m_ErrorCode = String.Empty
            m_ErrorDscr = String.Empty
            m_FileHitIndicatorTypeId = -1
            m_NoScoreReasonTypeId = -1
            m_ActionCode = String.Empty
            m_TargetGroup = String.Empty
            m_RVPScore = String.Empty
            m_SplitTransactionIdentifier = String.Empty
        End Sub
#End Region

#Region " Private/Protected Members Variables "
        ''' <summary>
        ''' Each member pairs a DataField column name with a DataMember wire name.
        ''' EmitDefaultValue:=False leaves out any member holding 0, False or Nothing, which is why
        ''' the OnSerializing callback turns blank strings into Nothing.
        ''' </summary>
        <DataField("transuniontransmission_id")> _
        <DataMember(Name:="TransUnionTransmissionId", EmitDefaultValue:=False)> Protected m_TransUnionTransmissionId As IdValue
        <DataField("unit_num")> _
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)> Protected m_UnitNum As Integer
        <DataField("nameaddresssource_id")> _
        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Protected m_NameAddressSourceId As Integer
        <DataField("thirdpartytype_id")> _
        <DataMember(Name:="ThirdPartyTypeId", EmitDefaultValue:=False)> Private m_ThirdPartyTypeId As Integer
        <DataField("users_id")> _
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> Private m_UsersId As Integer
        <DataField("thirdpartystatus_id")> _
        <DataMember(Name:="ThirdPartyStatusId", EmitDefaultValue:=False)> Private m_ThirdPartyStatusId As Integer
        <DataField("reference_number")> _
        <DataMember(Name:="ReferenceNumber", EmitDefaultValue:=False)> Protected m_ReferenceNumber As String
        <DataField("sent_date")> _
        <DataMember(Name:="SentDate", EmitDefaultValue:=False)> Protected m_SentDate As InsDateTime
        <DataField("received_date")> _
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)> Protected m_ReceivedDate As InsDateTime
        <DataField("export_xml")> _
        <DataMember(Name:="ExportXML", EmitDefaultValue:=False)> Protected m_ExportXML As String
        <DataField("import_xml")> _
        <DataMember(Name:="ImportXML", EmitDefaultValue:=False)> Protected m_ImportXML As String
        <DataField("system_generated_request")> _
        <DataMember(Name:="SystemGeneratedRequest", EmitDefaultValue:=False)> Protected m_SystemGeneratedRequest As Boolean
        <DataField("error_code")> _
        <DataMember(Name:="ErrorCode", EmitDefaultValue:=False)> Protected m_ErrorCode As String
        <DataField("error_dscr")> _
        <DataMember(Name:="ErrorDscr", EmitDefaultValue:=False)> Protected m_ErrorDscr As String
        <DataField("filehitindicatortype_id")> _
        <DataMember(Name:="FileHitIndicatorTypeId", EmitDefaultValue:=False)> Protected m_FileHitIndicatorTypeId As Integer
        <DataField("noscorereasontype_id")> _
        <DataMember(Name:="NoScoreReasonTypeId", EmitDefaultValue:=False)> Protected m_NoScoreReasonTypeId As Integer
        ''' <summary>
        ''' Unlike the fields around it, this one has no DataField, so it is serialized but not
        ''' column-mapped by this class. It is registered as a child in the Children property
        ''' instead.
        ''' </summary>
        <DataMember(Name:="DriverRiskAlert", EmitDefaultValue:=False)> Protected m_DriverRiskAlert As TransUnionTransmissionDriverRiskAlert
        <DataField("action_code")> _
        <DataMember(Name:="ActionCode", EmitDefaultValue:=False)> Protected m_ActionCode As String
        <DataField("target_group")> _
        <DataMember(Name:="TargetGroup", EmitDefaultValue:=False)> Protected m_TargetGroup As String
        <DataField("rvp_score")> _
        <DataMember(Name:="RVPScore", EmitDefaultValue:=False)> Protected m_RVPScore As String
        <DataField("split_transaction_identifier")> _
        <DataMember(Name:="SplitTransactionIdentifier", EmitDefaultValue:=False)> Protected m_SplitTransactionIdentifier As String
        ''' <summary>
        ''' Created only by the Children getter. NonSerialized keeps it out of binary serialization,
        ''' and it has no DataMember, so after any deserialization it is Nothing and is rebuilt on
        ''' first access.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of TransUnionTransmission)

#End Region

#Region " Public Properties "

        ''' <summary>
        ''' A read never returns Nothing. A missing IdValue is created on first read and stored
        ''' straight into the field, bypassing SetFieldValue.
        ''' </summary>
        Public Property TransUnionTransmissionId() As IdValue
            Get
                If (m_TransUnionTransmissionId Is Nothing) Then m_TransUnionTransmissionId = New IdValue
                Return Me.m_TransUnionTransmissionId
            End Get
            Set(ByVal value As IdValue)
                ' Value and value name the same parameter, because Visual Basic identifiers are
                ' case-insensitive.
                Me.SetFieldValue(Of IdValue)(m_TransUnionTransmissionId, Value, "TransUnionTransmissionId", True)
            End Set
        End Property

        Public Property UnitNum() As Integer
            Get
                Return Me.m_UnitNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property NameAddressSourceId() As Integer
            Get
                Return Me.m_NameAddressSourceId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_NameAddressSourceId, value, "NameAddressSourceId", True)
            End Set
        End Property

        Public Property ThirdPartyTypeId() As Integer
            Get
                Return Me.m_ThirdPartyTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_ThirdPartyTypeId, value, "ThirdPartyTypeId", True)
            End Set
        End Property

        Public Property UsersId() As Integer
            Get
                Return Me.m_UsersId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property ThirdPartyStatusId() As Integer
            Get
                Return Me.m_ThirdPartyStatusId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_ThirdPartyStatusId, value, "ThirdPartyStatusId", True)
            End Set
        End Property

        Public Property ReferenceNumber() As String
            Get
                Return Me.m_ReferenceNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ReferenceNumber, value, "ReferenceNumber", True)
            End Set
        End Property

        Public Property SentDate As InsDateTime
            Get
                Return Me.m_SentDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_SentDate, value, "SentDate", True)
            End Set
        End Property

        Public Property ReceivedDate As InsDateTime
            Get
                Return Me.m_ReceivedDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(m_ReceivedDate, value, "ReceivedDate", True)
            End Set
        End Property

        Public Property ExportXML() As String
            Get
                Return Me.m_ExportXML
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ExportXML, value, "ExportXML", True)
            End Set
        End Property

        Public Property ImportXML() As String
            Get
                Return Me.m_ImportXML
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ImportXML, value, "ImportXML", True)
            End Set
        End Property

        Public Property SystemGeneratedRequest() As Boolean
            Get
                Return Me.m_SystemGeneratedRequest
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_SystemGeneratedRequest, value, "SystemGeneratedRequest", True)
            End Set
        End Property

        Public Property ErrorCode() As String
            Get
                Return Me.m_ErrorCode
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ErrorCode, value, "ErrorCode", True)
            End Set
        End Property

        Public Property ErrorDscr() As String
            Get
                Return Me.m_ErrorDscr
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ErrorDscr, value, "ErrorDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Reads -1 on a new object until a caller assigns a value, but reads 0 after deserializing
        ''' a payload that lacks this member.
        ''' </summary>
        Public Property FileHitIndicatorTypeId() As Integer
            Get
                Return Me.m_FileHitIndicatorTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_FileHitIndicatorTypeId, value, "FileHitIndicatorTypeId", True)
            End Set
        End Property

        Public Property NoScoreReasonTypeId() As Integer
            Get
                Return Me.m_NoScoreReasonTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_NoScoreReasonTypeId, value, "NoScoreReasonTypeId", True)
            End Set
        End Property

        Public Property DriverRiskAlert As TransUnionTransmissionDriverRiskAlert
            Get
                Return Me.m_DriverRiskAlert
            End Get
            Set(ByVal value As TransUnionTransmissionDriverRiskAlert)
                ' This is the only setter here that calls SetFieldValue2 instead of SetFieldValue.
                ' Children reads this property through a lambda, so a new value is picked up
                ' without rebuilding Children.
                Me.SetFieldValue2(Of TransUnionTransmissionDriverRiskAlert)(m_DriverRiskAlert, value, "DriverRiskAlert", True)
            End Set
        End Property

        Public Property ActionCode() As String
            Get
                Return Me.m_ActionCode
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_ActionCode, value, "ActionCode", True)
            End Set
        End Property

        Public Property TargetGroup() As String
            Get
                Return Me.m_TargetGroup
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_TargetGroup, value, "TargetGroup", True)
            End Set
        End Property

        Public Property RVPScore() As String
            Get
                Return Me.m_RVPScore
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_RVPScore, value, "RVPScore", True)
            End Set
        End Property

        Public Property SplitTransactionIdentifier() As String
            Get
                Return Me.m_SplitTransactionIdentifier
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_SplitTransactionIdentifier, value, "SplitTransactionIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' The four collection fields carry DataMember but no DataField, so this class serializes
        ''' them without mapping them to columns.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="TransUnionTransmissionMismatchAlert", EmitDefaultValue:=False)>
        Protected m_TransUnionTransmissionMismatchAlert As InsCollection(Of TransUnionTransmissionMismatchAlert)
        Public Property TransUnionTransmissionMismatchAlert As InsCollection(Of TransUnionTransmissionMismatchAlert)
            Get
                ' An empty collection is created when the field is Nothing, so callers and the
                ' Children getter lambda never receive Nothing. The new collection is stored
                ' directly, not through SetFieldValue.
                If (m_TransUnionTransmissionMismatchAlert Is Nothing) Then m_TransUnionTransmissionMismatchAlert = New InsCollection(Of TransUnionTransmissionMismatchAlert)
                Return m_TransUnionTransmissionMismatchAlert
            End Get
            Set(ByVal value As InsCollection(Of TransUnionTransmissionMismatchAlert))
                ' Every collection setter passes False as the last SetFieldValue argument, where
                ' every scalar setter passes True. Assigning Nothing is accepted, but the next
                ' read replaces it with an empty collection.
                Me.SetFieldValue(Of InsCollection(Of TransUnionTransmissionMismatchAlert))(m_TransUnionTransmissionMismatchAlert, value, "TransUnionTransmissionMismatchAlert", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="TransUnionTransmissionRVPImportedDriver", EmitDefaultValue:=False)>
        Protected m_TransUnionTransmissionRVPImportedDriver As InsCollection(Of TransUnionTransmissionRVPImportedDriver)
        Public Property TransUnionTransmissionRVPImportedDriver As InsCollection(Of TransUnionTransmissionRVPImportedDriver)
            Get
                ' Same lazy creation as the mismatch-alert collection, so reading this property
                ' can change the field from Nothing to an empty collection.
                If (m_TransUnionTransmissionRVPImportedDriver Is Nothing) Then m_TransUnionTransmissionRVPImportedDriver = New InsCollection(Of TransUnionTransmissionRVPImportedDriver)
                Return m_TransUnionTransmissionRVPImportedDriver
            End Get
            Set(ByVal value As InsCollection(Of TransUnionTransmissionRVPImportedDriver))
                Me.SetFieldValue(Of InsCollection(Of TransUnionTransmissionRVPImportedDriver))(m_TransUnionTransmissionRVPImportedDriver, value, "TransUnionTransmissionRVPImportedDriver", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="TransUnionTransmissionRVPMessage", EmitDefaultValue:=False)>
        Protected m_TransUnionTransmissionRVPMessage As InsCollection(Of TransUnionTransmissionRVPMessage)
        Public Property TransUnionTransmissionRVPMessage As InsCollection(Of TransUnionTransmissionRVPMessage)
            Get
                If (m_TransUnionTransmissionRVPMessage Is Nothing) Then m_TransUnionTransmissionRVPMessage = New InsCollection(Of TransUnionTransmissionRVPMessage)
                Return m_TransUnionTransmissionRVPMessage
            End Get
            Set(ByVal value As InsCollection(Of TransUnionTransmissionRVPMessage))
                Me.SetFieldValue(Of InsCollection(Of TransUnionTransmissionRVPMessage))(m_TransUnionTransmissionRVPMessage, value, "TransUnionTransmissionRVPMessage", False)
            End Set
        End Property
        <System.Runtime.Serialization.DataMember(Name:="TransUnionTransmissionScoreModel", EmitDefaultValue:=False)>
        Protected m_TransUnionTransmissionScoreModel As InsCollection(Of TransUnionTransmissionScoreModel)
        Public Property TransUnionTransmissionScoreModel As InsCollection(Of TransUnionTransmissionScoreModel)
            Get
                ' Same lazy creation as the other collections.
                If (m_TransUnionTransmissionScoreModel Is Nothing) Then m_TransUnionTransmissionScoreModel = New InsCollection(Of TransUnionTransmissionScoreModel)
                Return m_TransUnionTransmissionScoreModel
            End Get
            Set(ByVal value As InsCollection(Of TransUnionTransmissionScoreModel))
                Me.SetFieldValue(Of InsCollection(Of TransUnionTransmissionScoreModel))(m_TransUnionTransmissionScoreModel, value, "TransUnionTransmissionScoreModel", False)
            End Set
        End Property

#End Region

#Region " Public Methods Functions "
        ''' <summary>
        ''' Runs just before the data contract is written. Whitespace-only and empty strings become
        ''' Nothing so EmitDefaultValue:=False omits them; for example, an RVPScore of "  " is not
        ''' written at all. The integer type ids are left untouched, so a -1 is always written.
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            If (String.IsNullOrWhiteSpace(m_ReferenceNumber)) Then m_ReferenceNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_ExportXML)) Then m_ExportXML = Nothing
            If (String.IsNullOrWhiteSpace(m_ImportXML)) Then m_ImportXML = Nothing
            If (String.IsNullOrWhiteSpace(m_ErrorCode)) Then m_ErrorCode = Nothing
            If (String.IsNullOrWhiteSpace(m_ErrorDscr)) Then m_ErrorDscr = Nothing
            If (String.IsNullOrWhiteSpace(m_ActionCode)) Then m_ActionCode = Nothing
            If (String.IsNullOrWhiteSpace(m_TargetGroup)) Then m_TargetGroup = Nothing
            If (String.IsNullOrWhiteSpace(m_RVPScore)) Then m_RVPScore = Nothing
            If (String.IsNullOrWhiteSpace(m_SplitTransactionIdentifier)) Then m_SplitTransactionIdentifier = Nothing
            ' IsEmpty and SetToNothing here pair with IsNothing and SetToEmpty in the two later
            ' callbacks, so an empty date is omitted from the output and comes back as empty.
            If (m_SentDate.IsEmpty()) Then m_SentDate.SetToNothing()
            If (m_ReceivedDate.IsEmpty()) Then m_ReceivedDate.SetToNothing()
        End Sub
        ''' <summary>
        ''' Runs after writing finishes and puts the empty forms back. Serializing therefore leaves
        ''' these fields as they were, with two exceptions. Whitespace-only text ends as
        ''' String.Empty: "  " became Nothing above and returns as "". An ExportXML or ImportXML
        ''' that was never set also changes from Nothing to String.Empty.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

            If (m_ReferenceNumber Is Nothing) Then m_ReferenceNumber = String.Empty
            If (m_ExportXML Is Nothing) Then m_ExportXML = String.Empty
            If (m_ImportXML Is Nothing) Then m_ImportXML = String.Empty
            If (m_ErrorCode Is Nothing) Then m_ErrorCode = String.Empty
            If (m_ErrorDscr Is Nothing) Then m_ErrorDscr = String.Empty
            If (m_ActionCode Is Nothing) Then m_ActionCode = String.Empty
            If (m_TargetGroup Is Nothing) Then m_TargetGroup = String.Empty
            If (m_RVPScore Is Nothing) Then m_RVPScore = String.Empty
            If (m_SplitTransactionIdentifier Is Nothing) Then m_SplitTransactionIdentifier = String.Empty
            If (m_SentDate.IsNothing()) Then m_SentDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing()) Then m_ReceivedDate.SetToEmpty()
        End Sub
        ''' <summary>
        ''' Runs after reading. Data-contract deserialization does not run the constructor, so any
        ''' member omitted from the payload is still Nothing here. This restores the same non-null
        ''' strings and empty dates a new object has. Integer fields are not touched, so an absent
        ''' FileHitIndicatorTypeId reads back as 0, not the constructor's -1.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

            If (m_ReferenceNumber Is Nothing) Then m_ReferenceNumber = String.Empty
            If (m_ExportXML Is Nothing) Then m_ExportXML = String.Empty
            If (m_ImportXML Is Nothing) Then m_ImportXML = String.Empty
            If (m_ErrorCode Is Nothing) Then m_ErrorCode = String.Empty
            If (m_ErrorDscr Is Nothing) Then m_ErrorDscr = String.Empty
            If (m_ActionCode Is Nothing) Then m_ActionCode = String.Empty
            If (m_TargetGroup Is Nothing) Then m_TargetGroup = String.Empty
            If (m_RVPScore Is Nothing) Then m_RVPScore = String.Empty
            If (m_SplitTransactionIdentifier Is Nothing) Then m_SplitTransactionIdentifier = String.Empty
            If (m_SentDate.IsNothing()) Then m_SentDate.SetToEmpty()
            If (m_ReceivedDate.IsNothing()) Then m_ReceivedDate.SetToEmpty()
        End Sub

#End Region

#Region " Public Overridable Functions "
        ''' <summary>
        ''' Built once and cached. The first read wraps MyBase.Children and adds five entries, each
        ''' made of a name plus a getter and a setter lambda over this type. Code that walks
        ''' children by name can then read or replace the four collections and DriverRiskAlert. Each
        ''' name matches the DataMember name of the matching field, and a child property that is not
        ''' added here is not listed.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                If (m_Children Is Nothing) Then
                    m_Children = New Children(Of TransUnionTransmission)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of TransUnionTransmissionMismatchAlert))("TransUnionTransmissionMismatchAlert", Function(x) x.TransUnionTransmissionMismatchAlert, Sub(x, y) x.TransUnionTransmissionMismatchAlert = y)
                    m_Children.Add(Of InsCollection(Of TransUnionTransmissionRVPImportedDriver))("TransUnionTransmissionRVPImportedDriver", Function(x) x.TransUnionTransmissionRVPImportedDriver, Sub(x, y) x.TransUnionTransmissionRVPImportedDriver = y)
                    m_Children.Add(Of InsCollection(Of TransUnionTransmissionRVPMessage))("TransUnionTransmissionRVPMessage", Function(x) x.TransUnionTransmissionRVPMessage, Sub(x, y) x.TransUnionTransmissionRVPMessage = y)
                    m_Children.Add(Of InsCollection(Of TransUnionTransmissionScoreModel))("TransUnionTransmissionScoreModel", Function(x) x.TransUnionTransmissionScoreModel, Sub(x, y) x.TransUnionTransmissionScoreModel = y)
                    ' DriverRiskAlert is registered as a single object, not a collection. Its
                    ' getter has no lazy creation, so this entry can yield Nothing.
                    m_Children.Add(Of TransUnionTransmissionDriverRiskAlert)("DriverRiskAlert", Function(x) x.DriverRiskAlert, Sub(x, y) x.DriverRiskAlert = y)
                End If
                Return m_Children
            End Get
        End Property
#End Region

    End Class
End Namespace
