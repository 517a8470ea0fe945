' Holds the fields of one ClaimantLitigation row as a serializable object. Each property wraps a
' protected backing field: a DataField attribute names a table column, and a DataMember attribute
' names the element that the data contract serializer writes. Reads return the field directly.
' Writes go through the inherited SetFieldValue along with the property name, so no setter assigns
' its own field. Three serialization callbacks work on the same string and InsDateTime fields.
' Before a write they turn blank strings to Nothing and empty dates to their nothing state; after
' a write or a read they turn them back to String.Empty and the empty state.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

#End Region

Namespace Objects.Claims.Claimant

    <Serializable(), KnownType(GetType(Litigation))>
    <DataContract(Name:="ClaimantLitigation", [Namespace]:="http://www.ralrolor.example/common/objects/1.0")>
    <DataTable("connection_company", "ClaimantLitigation", "", New String() {"claimcontrol_id", "claimant_num", "claimantlitigation_num"})>
    Partial Public Class Litigation
        Inherits InsObject

#Region " Constructors "

        ''' <summary>
        ''' Only m_Remarks gets a starting value here, so every other string field is Nothing on a
        ''' freshly constructed object until a serialization callback runs. Code reading Caption or
        ''' DocketNumber right after New must allow for Nothing. The data contract serializer does
        ''' not run this constructor when it builds an object from a payload, so
        ''' OnDeserializedMethod sets Remarks back to String.Empty itself.
        ''' </summary>
        Public Sub New()
            m_Remarks = String.Empty
        End Sub

#End Region

#Region " Properties "

#Region " Original "

        ''' <summary>
        ''' This field holds a reference to another Litigation and has a DataMember but no
        ''' DataField, so it travels in the payload without being mapped to a column of the table
        ''' named in DataTable. A Nothing reference is left out of the output because of
        ''' EmitDefaultValue:=False. When it is set, the nested object is serialized as a Litigation
        ''' too, and its own callbacks give it the same blank-string and empty-date handling.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected m_Original As Litigation
        Public Property Original() As Litigation
            Get
                Return m_Original
            End Get
            Set(ByVal Value As Litigation)
                ' Every setter follows this pattern: it hands the backing field, the new value and
                ' the property name to the inherited SetFieldValue and never assigns the field
                ' itself. Whatever that call does with the value decides what the getter returns
                ' next. All properties except BudgetTasks pass True as the last argument.
                Me.SetFieldValue(Of Litigation)(m_Original, Value, "Original", True)
            End Set
        End Property

#End Region

#Region " ClaimControlId "

        ''' <summary>
        ''' ClaimControlId, ClaimantNum and ClaimantLitigationNum map to the same three column names
        ''' listed in the string array of the DataTable attribute on the class, so renaming any of
        ''' these columns means changing both places. As Integer fields they start at 0. With
        ''' EmitDefaultValue:=False a value of 0 is not written, and the reader gets 0 back, so an
        ''' explicit 0 and an absent element end up the same.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

#End Region

#Region " ClaimantNum "

        ''' <summary>
        ''' The column claimant_num is the middle entry of the DataTable key array. A setter call
        ''' here is the only way this class changes it, and no check ties it to ClaimControlId.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimantNum, Value, "ClaimantNum", True)
            End Set
        End Property

#End Region

#Region " ClaimantLitigationNum "

        ''' <summary>
        ''' This value is the last of the three columns in the DataTable array. No numbering or
        ''' increment happens in this class, so whatever value is assigned or loaded is what gets
        ''' stored and serialized.
        ''' </summary>
        <DataField("claimantlitigation_num")>
        <DataMember(Name:="ClaimantLitigationNum", EmitDefaultValue:=False)>
        Protected m_ClaimantLitigationNum As Integer
        Public Property ClaimantLitigationNum() As Integer
            Get
                Return m_ClaimantLitigationNum
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimantLitigationNum, Value, "ClaimantLitigationNum", True)
            End Set
        End Property

#End Region

#Region " InSuit "

        ''' <summary>
        ''' False is the default for a Boolean, so an object with InSuit False writes no InSuit
        ''' element. On reading, the missing element leaves the field at False, which gives the same
        ''' result. The same applies to ExcessPolicy, BadFaithClaimed, CoDefendant, PunitiveDamage,
        ''' StructuredSettlement and SendBudgetWarningMessage, so none of them can tell an explicit
        ''' False from an absent value.
        ''' </summary>
        <DataField("in_suit")>
        <DataMember(Name:="InSuit", EmitDefaultValue:=False)>
        Protected m_InSuit As Boolean
        Public Property InSuit() As Boolean
            Get
                Return m_InSuit
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_InSuit, Value, "InSuit", True)
            End Set
        End Property

#End Region

#Region " ExpectedDate "

        ''' <summary>
        ''' Date values in this class are held as InsDateTime rather than Date. The serialization
        ''' callbacks move each such field between an empty state on the live object and a nothing
        ''' state during a write. A new InsDateTime field must be added to all three callbacks, or
        ''' it will not follow that rule.
        ''' </summary>
        <DataField("date_expected")>
        <DataMember(Name:="ExpectedDate", EmitDefaultValue:=False)>
        Protected m_ExpectedDate As InsDateTime
        Public Property ExpectedDate() As InsDateTime
            Get
                Return m_ExpectedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ExpectedDate, value, "ExpectedDate", True)
            End Set
        End Property

#End Region

#Region " ReceivedDate "

        ''' <summary>
        ''' The field is an InsDateTime like the other dates, but the property below exposes it as a
        ''' plain Date. It is the only property in the class whose type differs from its field.
        ''' </summary>
        <DataField("date_received")>
        <DataMember(Name:="ReceivedDate", EmitDefaultValue:=False)>
        Protected m_ReceivedDate As InsDateTime
        ''' <summary>
        ''' The getter returns the InsDateTime field where a Date is expected, so reading depends on
        ''' a conversion from InsDateTime to Date. Any empty or nothing state of the field is
        ''' expressed through that conversion, not through the property type.
        ''' </summary>
        Public Property ReceivedDate() As Date
            Get
                Return m_ReceivedDate
            End Get
            Set(ByVal Value As Date)
                ' The incoming Date is wrapped in a new InsDateTime before it reaches
                ' SetFieldValue. Every assignment through this property therefore produces a fresh
                ' InsDateTime built from a Date value, and the empty state can only come back
                ' through the serialization callbacks.
                SetFieldValue(Of InsDateTime)(m_ReceivedDate, New InsDateTime(Value), "ReceivedDate", True)
            End Set
        End Property

#End Region

#Region " Caption "

        ''' <summary>
        ''' Caption and the other free-text fields are checked with String.IsNullOrWhiteSpace before
        ''' a write. For example, a Caption of three spaces becomes Nothing and is left out of the
        ''' payload, then becomes String.Empty once the write finishes, so the spaces are lost on
        ''' the live object. A value such as CV-12 passes through unchanged.
        ''' </summary>
        <DataField("caption")>
        <DataMember(Name:="Caption", EmitDefaultValue:=False)>
        Protected m_Caption As String
        Public Property Caption() As String
            Get
                Return m_Caption
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Caption, Value, "Caption", True)
            End Set
        End Property

#End Region

#Region " CaseNumber "

        ''' <summary>
        ''' CaseNumber and DocketNumber are separate columns and separate fields, and nothing in
        ''' this class copies one into the other or compares them.
        ''' </summary>
        <DataField("case_number")>
        <DataMember(Name:="CaseNumber", EmitDefaultValue:=False)>
        Protected m_CaseNumber As String
        Public Property CaseNumber() As String
            Get
                Return m_CaseNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_CaseNumber, Value, "CaseNumber", True)
            End Set
        End Property

#End Region

#Region " StateId "

        ''' <summary>
        ''' StateId and CountyId are one pair of location columns, and TrialVenueStateId and
        ''' TrialVenueCountyId further down are another. No code here copies one pair into the other
        ''' or checks that a county id belongs to the chosen state id.
        ''' </summary>
        <DataField("state_id")>
        <DataMember(Name:="StateId", EmitDefaultValue:=False)>
        Protected m_StateId As Integer
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_StateId, Value, "StateId", True)
            End Set
        End Property

#End Region

#Region " CountyId "

        <DataField("county_id")>
        <DataMember(Name:="CountyId", EmitDefaultValue:=False)>
        Protected m_CountyId As Integer
        Public Property CountyId() As Integer
            Get
                Return m_CountyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CountyId, Value, "CountyId", True)
            End Set
        End Property

#End Region

#Region " CountyDescription "

        ''' <summary>
        ''' The description fields mapped to county_dscr, adjuster_dscr, status_dscr and code_dscr
        ''' are the only DataFields here given a second True argument. Each sits next to an id
        ''' property: CountyId, ClaimAdjusterId, LitigationStatusId and LitigationCodeId. Ids and
        ''' descriptions are stored in separate fields with nothing here keeping them in step, so
        ''' changing CountyId leaves CountyDescription as it was.
        ''' </summary>
        <DataField("county_dscr", True)>
        <DataMember(Name:="CountyDescription", EmitDefaultValue:=False)>
        Protected m_CountyDescription As String
        Public Property CountyDescription() As String
            Get
                Return m_CountyDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_CountyDescription, Value, "CountyDescription", True)
            End Set
        End Property

#End Region

#Region " ClaimAdjusterId "

        ''' <summary>
        ''' This id is stored as given. Its matching text lives in ClaimAdjusterDescription, which
        ''' the setter below updates only when assigned explicitly.
        ''' </summary>
        <DataField("claimadjuster_id")>
        <DataMember(Name:="ClaimAdjusterId", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterId As Integer
        Public Property ClaimAdjusterId() As Integer
            Get
                Return m_ClaimAdjusterId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClaimAdjusterId, Value, "ClaimAdjusterId", True)
            End Set
        End Property

#End Region

#Region " ClaimAdjusterDescription "

        ''' <summary>
        ''' Like the other description strings, a whitespace-only value is written as Nothing and
        ''' comes back as String.Empty after any serialization pass.
        ''' </summary>
        <DataField("adjuster_dscr", True)>
        <DataMember(Name:="ClaimAdjusterDescription", EmitDefaultValue:=False)>
        Protected m_ClaimAdjusterDescription As String
        Public Property ClaimAdjusterDescription() As String
            Get
                Return m_ClaimAdjusterDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_ClaimAdjusterDescription, Value, "ClaimAdjusterDescription", True)
            End Set
        End Property

#End Region

#Region " LegalStaffId "

        ''' <summary>
        ''' Integer id properties such as this one carry no range or lookup check in this class. A
        ''' negative value or one with no matching row is handed to SetFieldValue like any other,
        ''' and 0 is left out of the payload.
        ''' </summary>
        <DataField("legalstaff_id")>
        <DataMember(Name:="LegalStaffId", EmitDefaultValue:=False)>
        Protected m_LegalStaffId As Integer
        Public Property LegalStaffId() As Integer
            Get
                Return m_LegalStaffId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LegalStaffId, Value, "LegalStaffId", True)
            End Set
        End Property

#End Region

#Region " ReferredDate "

        ''' <summary>
        ''' ReferredDate, AnswerDueDate and AnswerDate have no ordering rule between them. Each
        ''' setter only sees its own value, so an AnswerDate earlier than ReferredDate or later than
        ''' AnswerDueDate is stored as given.
        ''' </summary>
        <DataField("date_referred")>
        <DataMember(Name:="ReferredDate", EmitDefaultValue:=False)>
        Protected m_ReferredDate As InsDateTime
        Public Property ReferredDate() As InsDateTime
            Get
                Return m_ReferredDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReferredDate, value, "ReferredDate", True)
            End Set
        End Property

#End Region

#Region " AnswerDueDate "

        ''' <summary>
        ''' This field is mapped to date_answer_due and follows the same empty and nothing handling
        ''' in the callbacks as every other InsDateTime field.
        ''' </summary>
        <DataField("date_answer_due")>
        <DataMember(Name:="AnswerDueDate", EmitDefaultValue:=False)>
        Protected m_AnswerDueDate As InsDateTime
        Public Property AnswerDueDate() As InsDateTime
            Get
                Return m_AnswerDueDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_AnswerDueDate, value, "AnswerDueDate", True)
            End Set
        End Property

#End Region

#Region " AnswerDate "

        ''' <summary>
        ''' This date and AnswerDueDate are separate fields, and setting one does not clear or
        ''' adjust the other.
        ''' </summary>
        <DataField("answer_date")>
        <DataMember(Name:="AnswerDate", EmitDefaultValue:=False)>
        Protected m_AnswerDate As InsDateTime
        Public Property AnswerDate() As InsDateTime
            Get
                Return m_AnswerDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_AnswerDate, value, "AnswerDate", True)
            End Set
        End Property

#End Region

#Region " PlaintiffFirmId "

        ''' <summary>
        ''' DataField names the column plantiff_firm_id, while the property and DataMember use
        ''' PlaintiffFirmId. The column name and the payload name are set independently, so renaming
        ''' the property does not change either of them.
        ''' </summary>
        <DataField("plantiff_firm_id")>
        <DataMember(Name:="PlaintiffFirmId", EmitDefaultValue:=False)>
        Protected m_PlaintiffFirmId As Integer
        Public Property PlaintiffFirmId() As Integer
            Get
                Return m_PlaintiffFirmId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_PlaintiffFirmId, Value, "PlaintiffFirmId", True)
            End Set
        End Property

#End Region

#Region " PlaintiffAttorneyId "

        ''' <summary>
        ''' The column here is plantiff_attorney_id. As with the firm id, the DataField text is what
        ''' ties the property to its column.
        ''' </summary>
        <DataField("plantiff_attorney_id")>
        <DataMember(Name:="PlaintiffAttorneyId", EmitDefaultValue:=False)>
        Protected m_PlaintiffAttorneyId As Integer
        Public Property PlaintiffAttorneyId() As Integer
            Get
                Return m_PlaintiffAttorneyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_PlaintiffAttorneyId, Value, "PlaintiffAttorneyId", True)
            End Set
        End Property

#End Region

#Region " DefendantFirmId "

        ''' <summary>
        ''' Firm and attorney ids come in three pairs: plaintiff, defendant and other counsel. No
        ''' code in this class checks that an attorney id belongs to the firm id next to it.
        ''' </summary>
        <DataField("defendant_firm_id")>
        <DataMember(Name:="DefendantFirmId", EmitDefaultValue:=False)>
        Protected m_DefendantFirmId As Integer
        Public Property DefendantFirmId() As Integer
            Get
                Return m_DefendantFirmId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_DefendantFirmId, Value, "DefendantFirmId", True)
            End Set
        End Property

#End Region

#Region " DefendantAttorneyId "

        <DataField("defendant_attorney_id")>
        <DataMember(Name:="DefendantAttorneyId", EmitDefaultValue:=False)>
        Protected m_DefendantAttorneyId As Integer
        Public Property DefendantAttorneyId() As Integer
            Get
                Return m_DefendantAttorneyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_DefendantAttorneyId, Value, "DefendantAttorneyId", True)
            End Set
        End Property

#End Region

#Region " OtherCounselFirmId "

        ''' <summary>
        ''' Mapped to othercounsel_claimfirm_id, which uses a different naming style from the
        ''' plaintiff and defendant columns. The DataField text must match the column as written.
        ''' </summary>
        <DataField("othercounsel_claimfirm_id")>
        <DataMember(Name:="OtherCounselFirmId", EmitDefaultValue:=False)>
        Protected m_OtherCounselFirmId As Integer
        Public Property OtherCounselFirmId() As Integer
            Get
                Return m_OtherCounselFirmId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_OtherCounselFirmId, Value, "OtherCounselFirmId", True)
            End Set
        End Property

#End Region

#Region " OtherCounselAttorneyId "

        ''' <summary>
        ''' Paired with OtherCounselFirmId above, with the same lack of any cross-check.
        ''' </summary>
        <DataField("othercounsel_claimattorney_id")>
        <DataMember(Name:="OtherCounselAttorneyId", EmitDefaultValue:=False)>
        Protected m_OtherCounselAttorneyId As Integer
        Public Property OtherCounselAttorneyId() As Integer
            Get
                Return m_OtherCounselAttorneyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_OtherCounselAttorneyId, Value, "OtherCounselAttorneyId", True)
            End Set
        End Property

#End Region

#Region " DocketNumber "

        ''' <summary>
        ''' DocketNumber is one of the eleven strings the callbacks normalize, so a blank docket
        ''' number is written as Nothing and read back as String.Empty.
        ''' </summary>
        <DataField("docket_no")>
        <DataMember(Name:="DocketNumber", EmitDefaultValue:=False)>
        Protected m_DocketNumber As String
        Public Property DocketNumber() As String
            Get
                Return m_DocketNumber
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_DocketNumber, Value, "DocketNumber", True)
            End Set
        End Property

#End Region

#Region " CourtTypeId "

        ''' <summary>
        ''' This id is stored as an Integer with no lookup here. An unset value of 0 is not written
        ''' to the payload.
        ''' </summary>
        <DataField("claimcourttype_id")>
        <DataMember(Name:="CourtTypeId", EmitDefaultValue:=False)>
        Protected m_CourtTypeId As Integer
        Public Property CourtTypeId() As Integer
            Get
                Return m_CourtTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_CourtTypeId, Value, "CourtTypeId", True)
            End Set
        End Property

#End Region

#Region " LitigationStatusId "

        ''' <summary>
        ''' The DataMember name is ClaimLitigationStatusId while the property is LitigationStatusId,
        ''' so a payload reader must look for the ClaimLitigationStatusId element. The name passed
        ''' to SetFieldValue below is the property name, not the DataMember name.
        ''' </summary>
        <DataField("claimlitigationstatus_id")>
        <DataMember(Name:="ClaimLitigationStatusId", EmitDefaultValue:=False)>
        Protected m_LitigationStatusId As Integer
        Public Property LitigationStatusId() As Integer
            Get
                Return m_LitigationStatusId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LitigationStatusId, Value, "LitigationStatusId", True)
            End Set
        End Property

#End Region

#Region " LitigationStatusDescription "

        ''' <summary>
        ''' This description pairs with LitigationStatusId above and is not refreshed when that id
        ''' changes.
        ''' </summary>
        <DataField("status_dscr", True)>
        <DataMember(Name:="LitigationStatusDescription", EmitDefaultValue:=False)>
        Protected m_LitigationStatusDescription As String
        Public Property LitigationStatusDescription() As String
            Get
                Return m_LitigationStatusDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_LitigationStatusDescription, Value, "LitigationStatusDescription", True)
            End Set
        End Property

#End Region

#Region " LitigationCodeId "

        ''' <summary>
        ''' LitigationCodeId has two companions: LitigationCodeDescription, which carries the extra
        ''' True argument in its DataField, and LitigationCodeInformation, which does not. All three
        ''' are set independently.
        ''' </summary>
        <DataField("claimlitigationcode_id")>
        <DataMember(Name:="LitigationCodeId", EmitDefaultValue:=False)>
        Protected m_LitigationCodeId As Integer
        Public Property LitigationCodeId() As Integer
            Get
                Return m_LitigationCodeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LitigationCodeId, Value, "LitigationCodeId", True)
            End Set
        End Property

#End Region

#Region " LitigationCodeDescription "

        <DataField("code_dscr", True)>
        <DataMember(Name:="LitigationCodeDescription", EmitDefaultValue:=False)>
        Protected m_LitigationCodeDescription As String
        Public Property LitigationCodeDescription() As String
            Get
                Return m_LitigationCodeDescription
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_LitigationCodeDescription, Value, "LitigationCodeDescription", True)
            End Set
        End Property

#End Region

#Region " LitigationCodeInformation "

        ''' <summary>
        ''' This string is normalized in the callbacks like the description fields, even though its
        ''' DataField has no second argument.
        ''' </summary>
        <DataField("claimlitigationcode_info")>
        <DataMember(Name:="LitigationCodeInformation", EmitDefaultValue:=False)>
        Protected m_LitigationCodeInformation As String
        Public Property LitigationCodeInformation() As String
            Get
                Return m_LitigationCodeInformation
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_LitigationCodeInformation, Value, "LitigationCodeInformation", True)
            End Set
        End Property

#End Region

#Region " LitigationSuitTypeId "

        ''' <summary>
        ''' The suit type id and the closure id below are independent Integer columns, and neither
        ''' is checked against InSuit or LitigationStatusId here.
        ''' </summary>
        <DataField("claimlitigationsuittype_id")>
        <DataMember(Name:="LitigationSuitTypeId", EmitDefaultValue:=False)>
        Protected m_LitigationSuitTypeId As Integer
        Public Property LitigationSuitTypeId() As Integer
            Get
                Return m_LitigationSuitTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LitigationSuitTypeId, Value, "LitigationSuitTypeId", True)
            End Set
        End Property

#End Region

#Region " LitigationClosureId "

        ''' <summary>
        ''' A value of 0 is the Integer default, so an unset closure id is left out of the payload
        ''' and reads back as 0.
        ''' </summary>
        <DataField("claimlitigationclosure_id")>
        <DataMember(Name:="LitigationClosureId", EmitDefaultValue:=False)>
        Protected m_LitigationClosureId As Integer
        Public Property LitigationClosureId() As Integer
            Get
                Return m_LitigationClosureId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_LitigationClosureId, Value, "LitigationClosureId", True)
            End Set
        End Property

#End Region

#Region " MediationId "

        ''' <summary>
        ''' This field is held as an Integer id mapped to mediation_yesno_id rather than as a
        ''' Boolean like InSuit. Only 0 is dropped from the payload, and any other value is written
        ''' as given. DefaultJudgmentId, DeclaratoryJudgmentActionId and SuitAvoidableId follow the
        ''' same pattern.
        ''' </summary>
        <DataField("mediation_yesno_id")>
        <DataMember(Name:="MediationId", EmitDefaultValue:=False)>
        Protected m_MediationId As Integer
        Public Property MediationId() As Integer
            Get
                Return m_MediationId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_MediationId, Value, "MediationId", True)
            End Set
        End Property

#End Region

#Region " MediationDateTime "

        ''' <summary>
        ''' MediationDateTime, ArbitrationDateTime and TrialDateTime use the same InsDateTime type
        ''' as the date-only fields. This class does not separate the date part from the time part.
        ''' </summary>
        <DataField("mediation_date_time")>
        <DataMember(Name:="MediationDateTime", EmitDefaultValue:=False)>
        Protected m_MediationDateTime As InsDateTime
        Public Property MediationDateTime() As InsDateTime
            Get
                Return m_MediationDateTime
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_MediationDateTime, value, "MediationDateTime", True)
            End Set
        End Property

#End Region

#Region " ArbitrationDateTime "

        ''' <summary>
        ''' This value is independent of MediationDateTime, and no ordering between the scheduled
        ''' events is enforced.
        ''' </summary>
        <DataField("arbitration_date_time")>
        <DataMember(Name:="ArbitrationDateTime", EmitDefaultValue:=False)>
        Protected m_ArbitrationDateTime As InsDateTime
        Public Property ArbitrationDateTime() As InsDateTime
            Get
                Return m_ArbitrationDateTime
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ArbitrationDateTime, value, "ArbitrationDateTime", True)
            End Set
        End Property

#End Region

#Region " TrialDateTime "

        ''' <summary>
        ''' This value gets the same empty and nothing handling in the callbacks, and no check
        ''' relates it to TrialVenueStateId or TrialVenueCountyId.
        ''' </summary>
        <DataField("trial_date_time")>
        <DataMember(Name:="TrialDateTime", EmitDefaultValue:=False)>
        Protected m_TrialDateTime As InsDateTime
        Public Property TrialDateTime() As InsDateTime
            Get
                Return m_TrialDateTime
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_TrialDateTime, value, "TrialDateTime", True)
            End Set
        End Property

#End Region

#Region " ExcessPolicy "

        ''' <summary>
        ''' ExcessPolicy and ExcessDate further down are separate columns. Setting the flag does not
        ''' fill or clear the date.
        ''' </summary>
        <DataField("excess_policy")>
        <DataMember(Name:="ExcessPolicy", EmitDefaultValue:=False)>
        Protected m_ExcessPolicy As Boolean
        Public Property ExcessPolicy() As Boolean
            Get
                Return m_ExcessPolicy
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_ExcessPolicy, Value, "ExcessPolicy", True)
            End Set
        End Property

#End Region

#Region " BadFaithClaimed "

        ''' <summary>
        ''' BadFaithClaimed and the following flags are independent Booleans, each left out of the
        ''' payload when False.
        ''' </summary>
        <DataField("bad_faith_claimed")>
        <DataMember(Name:="BadFaithClaimed", EmitDefaultValue:=False)>
        Protected m_BadFaithClaimed As Boolean
        Public Property BadFaithClaimed() As Boolean
            Get
                Return m_BadFaithClaimed
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_BadFaithClaimed, Value, "BadFaithClaimed", True)
            End Set
        End Property

#End Region

#Region " CoDefendant "

        <DataField("co_defendant")>
        <DataMember(Name:="CoDefendant", EmitDefaultValue:=False)>
        Protected m_CoDefendant As Boolean
        Public Property CoDefendant() As Boolean
            Get
                Return m_CoDefendant
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_CoDefendant, Value, "CoDefendant", True)
            End Set
        End Property

#End Region

#Region " PunitiveDamage "

        <DataField("punitive_damage")>
        <DataMember(Name:="PunitiveDamage", EmitDefaultValue:=False)>
        Protected m_PunitiveDamage As Boolean
        Public Property PunitiveDamage() As Boolean
            Get
                Return m_PunitiveDamage
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_PunitiveDamage, Value, "PunitiveDamage", True)
            End Set
        End Property

#End Region

#Region " StructuredSettlement "

        <DataField("structured_settlement")>
        <DataMember(Name:="StructuredSettlement", EmitDefaultValue:=False)>
        Protected m_StructuredSettlement As Boolean
        Public Property StructuredSettlement() As Boolean
            Get
                Return m_StructuredSettlement
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_StructuredSettlement, Value, "StructuredSettlement", True)
            End Set
        End Property

#End Region

#Region " ReservationDate "

        ''' <summary>
        ''' ReservationDate and StatuteOfLimitationsDate are plain InsDateTime columns with no
        ''' computed value. They hold only what is assigned or loaded.
        ''' </summary>
        <DataField("reservation_date")>
        <DataMember(Name:="ReservationDate", EmitDefaultValue:=False)>
        Protected m_ReservationDate As InsDateTime
        Public Property ReservationDate() As InsDateTime
            Get
                Return m_ReservationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ReservationDate, value, "ReservationDate", True)
            End Set
        End Property

#End Region

#Region " StatuteOfLimitationsDate "

        ''' <summary>
        ''' No comparison with DateFiled or any other date is made here, so a limitations date
        ''' earlier than the filing date is accepted as is.
        ''' </summary>
        <DataField("statuteoflimitations_date")>
        <DataMember(Name:="StatuteOfLimitationsDate", EmitDefaultValue:=False)>
        Protected m_StatuteOfLimitationsDate As InsDateTime
        Public Property StatuteOfLimitationsDate() As InsDateTime
            Get
                Return m_StatuteOfLimitationsDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_StatuteOfLimitationsDate, value, "StatuteOfLimitationsDate", True)
            End Set
        End Property

#End Region

#Region " DemandAmount "

        ''' <summary>
        ''' Money amounts are Decimal, which keeps a value like 12500.75 exact. 0D is the Decimal
        ''' default and is left out of the payload, so a real zero amount and an unset one both read
        ''' back as 0. The class applies no sign or range check.
        ''' </summary>
        <DataField("demand_amount")>
        <DataMember(Name:="DemandAmount", EmitDefaultValue:=False)>
        Protected m_DemandAmount As Decimal
        Public Property DemandAmount() As Decimal
            Get
                Return m_DemandAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_DemandAmount, Value, "DemandAmount", True)
            End Set
        End Property

#End Region

#Region " DemandDate "

        ''' <summary>
        ''' Each amount has its own date field: DemandDate, InitialOfferDate, SettlementDate,
        ''' VerdictDate and LastOfferDate. Setting an amount does not fill in its date.
        ''' </summary>
        <DataField("demand_date")>
        <DataMember(Name:="DemandDate", EmitDefaultValue:=False)>
        Protected m_DemandDate As InsDateTime
        Public Property DemandDate() As InsDateTime
            Get
                Return m_DemandDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DemandDate, value, "DemandDate", True)
            End Set
        End Property

#End Region

#Region " InitialOfferAmount "

        ''' <summary>
        ''' InitialOfferAmount and LastOfferAmount are separate fields, and nothing compares them or
        ''' copies one into the other when a new offer is recorded.
        ''' </summary>
        <DataField("initial_offer_amount")>
        <DataMember(Name:="InitialOfferAmount", EmitDefaultValue:=False)>
        Protected m_InitialOfferAmount As Decimal
        Public Property InitialOfferAmount() As Decimal
            Get
                Return m_InitialOfferAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_InitialOfferAmount, Value, "InitialOfferAmount", True)
            End Set
        End Property

#End Region

#Region " InitialOfferDate "

        <DataField("initial_offer_date")>
        <DataMember(Name:="InitialOfferDate", EmitDefaultValue:=False)>
        Protected m_InitialOfferDate As InsDateTime
        Public Property InitialOfferDate() As InsDateTime
            Get
                Return m_InitialOfferDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_InitialOfferDate, value, "InitialOfferDate", True)
            End Set
        End Property

#End Region

#Region " SettlementAmount "

        ''' <summary>
        ''' SettlementAmount and VerdictAmount can both be non-zero at once, since no rule here
        ''' makes them exclusive.
        ''' </summary>
        <DataField("settlement_amount")>
        <DataMember(Name:="SettlementAmount", EmitDefaultValue:=False)>
        Protected m_SettlementAmount As Decimal
        Public Property SettlementAmount() As Decimal
            Get
                Return m_SettlementAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_SettlementAmount, Value, "SettlementAmount", True)
            End Set
        End Property

#End Region

#Region " SettlementDate "

        <DataField("settlement_date")>
        <DataMember(Name:="SettlementDate", EmitDefaultValue:=False)>
        Protected m_SettlementDate As InsDateTime
        Public Property SettlementDate() As InsDateTime
            Get
                Return m_SettlementDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_SettlementDate, value, "SettlementDate", True)
            End Set
        End Property

#End Region

#Region " VerdictAmount "

        ''' <summary>
        ''' Like the other amounts, a VerdictAmount of 0 is not written and cannot be told apart
        ''' from an absent one after reading.
        ''' </summary>
        <DataField("verdict_amount")>
        <DataMember(Name:="VerdictAmount", EmitDefaultValue:=False)>
        Protected m_VerdictAmount As Decimal
        Public Property VerdictAmount() As Decimal
            Get
                Return m_VerdictAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_VerdictAmount, Value, "VerdictAmount", True)
            End Set
        End Property

#End Region

#Region " VerdictDate "

        <DataField("verdict_date")>
        <DataMember(Name:="VerdictDate", EmitDefaultValue:=False)>
        Protected m_VerdictDate As InsDateTime
        Public Property VerdictDate() As InsDateTime
            Get
                Return m_VerdictDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_VerdictDate, value, "VerdictDate", True)
            End Set
        End Property

#End Region

#Region " JudgesName "

        ''' <summary>
        ''' JudgesName is one of the normalized strings, so trailing text is kept but a value made
        ''' only of spaces is turned into String.Empty by a serialization pass.
        ''' </summary>
        <DataField("judges_name")>
        <DataMember(Name:="JudgesName", EmitDefaultValue:=False)>
        Protected m_JudgesName As String
        Public Property JudgesName() As String
            Get
                Return m_JudgesName
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_JudgesName, Value, "JudgesName", True)
            End Set
        End Property

#End Region

#Region " LastOfferAmount "

        ''' <summary>
        ''' This pairs with LastOfferDate below. Both are set independently of InitialOfferAmount
        ''' and InitialOfferDate.
        ''' </summary>
        <DataField("last_offer_amount")>
        <DataMember(Name:="LastOfferAmount", EmitDefaultValue:=False)>
        Protected m_LastOfferAmount As Decimal
        Public Property LastOfferAmount() As Decimal
            Get
                Return m_LastOfferAmount
            End Get
            Set(ByVal Value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_LastOfferAmount, Value, "LastOfferAmount", True)
            End Set
        End Property

#End Region

#Region " LastOfferDate "

        <DataField("last_offer_date")>
        <DataMember(Name:="LastOfferDate", EmitDefaultValue:=False)>
        Protected m_LastOfferDate As InsDateTime
        Public Property LastOfferDate() As InsDateTime
            Get
                Return m_LastOfferDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_LastOfferDate, value, "LastOfferDate", True)
            End Set
        End Property

#End Region

#Region " Remarks "

        ''' <summary>
        ''' Remarks is the only string with a starting value from the constructor. It is also in all
        ''' three callbacks, so it is String.Empty again after any write or read even when the
        ''' payload left it out.
        ''' </summary>
        <DataField("remarks")>
        <DataMember(Name:="Remarks", EmitDefaultValue:=False)>
        Protected m_Remarks As String
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_Remarks, Value, "Remarks", True)
            End Set
        End Property

#End Region

#Region " UsersId "

        ''' <summary>
        ''' Neither UsersId nor Added is filled in automatically by this class. Both hold only what
        ''' is assigned or loaded.
        ''' </summary>
        <DataField("users_id")>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)>
        Protected m_UsersId As Integer
        Public Property UsersId() As Integer
            Get
                Return m_UsersId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_UsersId, Value, "UsersId", True)
            End Set
        End Property

#End Region

#Region " Added "

        ''' <summary>
        ''' This field is mapped to the added column and can be set freely through the property
        ''' below, like any other date.
        ''' </summary>
        <DataField("added")>
        <DataMember(Name:="Added", EmitDefaultValue:=False)>
        Protected m_Added As InsDateTime
        Public Property Added() As InsDateTime
            Get
                Return m_Added
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_Added, value, "Added", True)
            End Set
        End Property

#End Region

#Region " ExcessDate "

        ''' <summary>
        ''' ExcessDate is independent of the ExcessPolicy flag above and follows the usual date
        ''' handling in the callbacks.
        ''' </summary>
        <DataField("excess_date")>
        <DataMember(Name:="ExcessDate", EmitDefaultValue:=False)>
        Protected m_ExcessDate As InsDateTime
        Public Property ExcessDate() As InsDateTime
            Get
                Return m_ExcessDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_ExcessDate, value, "ExcessDate", True)
            End Set
        End Property

#End Region

#Region " DateFiled "

        ''' <summary>
        ''' DateFiled and DateServed are separate InsDateTime columns with no ordering rule between
        ''' them.
        ''' </summary>
        <DataField("date_filed")>
        <DataMember(Name:="DateFiled", EmitDefaultValue:=False)>
        Protected m_DateFiled As InsDateTime
        Public Property DateFiled() As InsDateTime
            Get
                Return m_DateFiled
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateFiled, value, "DateFiled", True)
            End Set
        End Property

#End Region

#Region " DateServed "

        <DataField("date_served")>
        <DataMember(Name:="DateServed", EmitDefaultValue:=False)>
        Protected m_DateServed As InsDateTime
        Public Property DateServed() As InsDateTime
            Get
                Return m_DateServed
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_DateServed, value, "DateServed", True)
            End Set
        End Property

#End Region

#Region " SuitAvoidableId "

        ''' <summary>
        ''' SuitAvoidableId is an Integer id and SuitAvoidableInformation is its free-text
        ''' companion. Only the text is normalized in the callbacks, and the id is dropped from the
        ''' payload only when it is 0.
        ''' </summary>
        <DataField("suit_avoidable_yesno_id")>
        <DataMember(Name:="SuitAvoidableId", EmitDefaultValue:=False)>
        Protected m_SuitAvoidableId As Integer
        Public Property SuitAvoidableId() As Integer
            Get
                Return m_SuitAvoidableId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_SuitAvoidableId, Value, "SuitAvoidableId", True)
            End Set
        End Property

#End Region

#Region " SuitAvoidableInformation "

        <DataField("suit_avoidable_info")>
        <DataMember(Name:="SuitAvoidableInformation", EmitDefaultValue:=False)>
        Protected m_SuitAvoidableInformation As String
        Public Property SuitAvoidableInformation() As String
            Get
                Return m_SuitAvoidableInformation
            End Get
            Set(ByVal Value As String)
                Me.SetFieldValue(Of String)(m_SuitAvoidableInformation, Value, "SuitAvoidableInformation", True)
            End Set
        End Property

#End Region

#Region " DefaultJudgmentId "

        ''' <summary>
        ''' DefaultJudgmentId and DeclaratoryJudgmentActionId below are Integer ids like
        ''' MediationId, not Booleans.
        ''' </summary>
        <DataField("default_judgment_yesno_id")>
        <DataMember(Name:="DefaultJudgmentId", EmitDefaultValue:=False)>
        Protected m_DefaultJudgmentId As Integer
        Public Property DefaultJudgmentId() As Integer
            Get
                Return m_DefaultJudgmentId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_DefaultJudgmentId, Value, "DefaultJudgmentId", True)
            End Set
        End Property

#End Region

#Region " DeclaratoryJudgmentActionId "

        <DataField("declaratory_judgment_action_yesno_id")>
        <DataMember(Name:="DeclaratoryJudgmentActionId", EmitDefaultValue:=False)>
        Protected m_DeclaratoryJudgmentActionId As Integer
        Public Property DeclaratoryJudgmentActionId() As Integer
            Get
                Return m_DeclaratoryJudgmentActionId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_DeclaratoryJudgmentActionId, Value, "DeclaratoryJudgmentActionId", True)
            End Set
        End Property

#End Region

#Region " MotionSummaryJudgmentTypeId "

        ''' <summary>
        ''' This type id is stored as given, with no lookup or range check here.
        ''' </summary>
        <DataField("claimmotionsummaryjudgmenttype_id")>
        <DataMember(Name:="MotionSummaryJudgmentTypeId", EmitDefaultValue:=False)>
        Protected m_MotionSummaryJudgmentTypeId As Integer
        Public Property MotionSummaryJudgmentTypeId() As Integer
            Get
                Return m_MotionSummaryJudgmentTypeId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_MotionSummaryJudgmentTypeId, Value, "MotionSummaryJudgmentTypeId", True)
            End Set
        End Property

#End Region

#Region " TrialVenueStateId "

        ''' <summary>
        ''' Trial venue state and county are separate from StateId and CountyId. Assigning one pair
        ''' leaves the other untouched.
        ''' </summary>
        <DataField("trial_venue_state_id")>
        <DataMember(Name:="TrialVenueStateId", EmitDefaultValue:=False)>
        Protected m_TrialVenueStateId As Integer
        Public Property TrialVenueStateId() As Integer
            Get
                Return m_TrialVenueStateId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_TrialVenueStateId, Value, "TrialVenueStateId", True)
            End Set
        End Property

#End Region

#Region " TrialVenueCountyId "

        <DataField("trial_venue_county_id")>
        <DataMember(Name:="TrialVenueCountyId", EmitDefaultValue:=False)>
        Protected m_TrialVenueCountyId As Integer
        Public Property TrialVenueCountyId() As Integer
            Get
                Return m_TrialVenueCountyId
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_TrialVenueCountyId, Value, "TrialVenueCountyId", True)
            End Set
        End Property

#End Region

#Region " BudgetStartDate "

        ''' <summary>
        ''' BudgetStartDate is the only budget value mapped to a column as a date. The warning flag
        ''' and task list below have no DataField.
        ''' </summary>
        <DataField("budget_start_date")>
        <DataMember(Name:="BudgetStartDate", EmitDefaultValue:=False)>
        Protected m_BudgetStartDate As InsDateTime
        Public Property BudgetStartDate() As InsDateTime
            Get
                Return m_BudgetStartDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_BudgetStartDate, value, "BudgetStartDate", True)
            End Set
        End Property

#End Region

#Region " BudgetWarningPercentage "

        ''' <summary>
        ''' No range check is applied, so values below 0 or above 100 are accepted as given. A value
        ''' of 0 is the Integer default and is left out of the payload.
        ''' </summary>
        <DataField("budget_warning_percentage")>
        <DataMember(Name:="BudgetWarningPercentage", EmitDefaultValue:=False)>
        Protected m_BudgetWarningPercentage As Integer
        Public Property BudgetWarningPercentage() As Integer
            Get
                Return m_BudgetWarningPercentage
            End Get
            Set(ByVal Value As Integer)
                Me.SetFieldValue(Of Integer)(m_BudgetWarningPercentage, Value, "BudgetWarningPercentage", True)
            End Set
        End Property

#End Region

#Region " SendBudgetWarningMessage "

        ''' <summary>
        ''' This flag has a DataMember but no DataField, so it travels with the serialized object
        ''' but is not mapped to a column of the table named in DataTable.
        ''' </summary>
        <DataMember(Name:="SendBudgetWarningMessage", EmitDefaultValue:=False)>
        Protected m_SendBudgetWarningMessage As Boolean
        Public Property SendBudgetWarningMessage() As Boolean
            Get
                Return m_SendBudgetWarningMessage
            End Get
            Set(ByVal Value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_SendBudgetWarningMessage, Value, "SendBudgetWarningMessage", True)
            End Set
        End Property

#End Region

#Region " BudgetTasks "

        ''' <summary>
        ''' The task collection has no DataField, so it is serialized with the object but not mapped
        ''' to a column. Elements are LitigationBudgetTask objects, each serialized under its own
        ''' contract.
        ''' </summary>
        <DataMember(Name:="BudgetTasks", EmitDefaultValue:=False)>
        Protected m_BudgetTasks As InsCollection(Of LitigationBudgetTask)
        Public Property BudgetTasks() As InsCollection(Of LitigationBudgetTask)
            Get
                ' Because of this lazy creation, the getter never returns Nothing. Even a
                ' read-only use of BudgetTasks leaves an empty collection in the field. The
                ' serializer then writes that empty collection instead of omitting it, since
                ' EmitDefaultValue:=False only drops a Nothing reference.
                If m_BudgetTasks Is Nothing Then m_BudgetTasks = New InsCollection(Of LitigationBudgetTask)()
                Return m_BudgetTasks
            End Get
            Set(ByVal Value As InsCollection(Of LitigationBudgetTask))
                ' This setter passes False as the last argument, unlike every other setter in the
                ' class. If the assignment leaves the field Nothing, the next get replaces it with
                ' a new empty collection.
                Me.SetFieldValue(Of InsCollection(Of LitigationBudgetTask))(m_BudgetTasks, Value, "BudgetTasks", False)
            End Set
        End Property

#End Region

#Region " JudgmentDate "

        ''' <summary>
        ''' JudgmentDate is the last date covered by the three callbacks. A new date added after it
        ''' must be listed in all three to keep the same empty and nothing handling.
        ''' </summary>
        <DataField("judgment_date")>
        <DataMember(Name:="JudgmentDate", EmitDefaultValue:=False)>
        Protected m_JudgmentDate As InsDateTime
        Public Property JudgmentDate() As InsDateTime
            Get
                Return m_JudgmentDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(Of InsDateTime)(m_JudgmentDate, value, "JudgmentDate", True)
            End Set
        End Property

#End Region

#End Region

#Region " Methods "

        ''' <summary>
        ''' The serializer runs this method just before writing the object. It turns blank strings
        ''' into Nothing so EmitDefaultValue:=False can drop them, and moves empty dates into their
        ''' nothing state. It changes the live object itself, so OnSerializedMethod must run
        ''' afterwards to put the strings and dates back.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' A string that is Nothing, empty or only whitespace becomes Nothing, and any other
            ' value is kept as it is. For example, "" and "  " both become Nothing, while "A-7"
            ' stays "A-7".
            Me.m_Caption = If(String.IsNullOrWhiteSpace(Me.m_Caption), Nothing, Me.m_Caption)
            Me.m_CaseNumber = If(String.IsNullOrWhiteSpace(Me.m_CaseNumber), Nothing, Me.m_CaseNumber)
            Me.m_CountyDescription = If(String.IsNullOrWhiteSpace(Me.m_CountyDescription), Nothing, Me.m_CountyDescription)
            Me.m_ClaimAdjusterDescription = If(String.IsNullOrWhiteSpace(Me.m_ClaimAdjusterDescription), Nothing, Me.m_ClaimAdjusterDescription)
            Me.m_DocketNumber = If(String.IsNullOrWhiteSpace(Me.m_DocketNumber), Nothing, Me.m_DocketNumber)
            Me.m_LitigationStatusDescription = If(String.IsNullOrWhiteSpace(Me.m_LitigationStatusDescription), Nothing, Me.m_LitigationStatusDescription)
            Me.m_LitigationCodeDescription = If(String.IsNullOrWhiteSpace(Me.m_LitigationCodeDescription), Nothing, Me.m_LitigationCodeDescription)
            Me.m_LitigationCodeInformation = If(String.IsNullOrWhiteSpace(Me.m_LitigationCodeInformation), Nothing, Me.m_LitigationCodeInformation)
            Me.m_JudgesName = If(String.IsNullOrWhiteSpace(Me.m_JudgesName), Nothing, Me.m_JudgesName)
            Me.m_Remarks = If(String.IsNullOrWhiteSpace(Me.m_Remarks), Nothing, Me.m_Remarks)
            Me.m_SuitAvoidableInformation = If(String.IsNullOrWhiteSpace(Me.m_SuitAvoidableInformation), Nothing, Me.m_SuitAvoidableInformation)
            ' Each date is asked whether it is empty, and if so is set to its nothing state. The
            ' calls are made on the fields themselves, so the state written is the state left in
            ' the field.
            If Me.m_ExpectedDate.IsEmpty() Then Me.m_ExpectedDate.SetToNothing()
            If Me.m_ReceivedDate.IsEmpty() Then Me.m_ReceivedDate.SetToNothing()
            If Me.m_ReferredDate.IsEmpty() Then m_ReferredDate.SetToNothing()
            If Me.m_AnswerDueDate.IsEmpty() Then Me.m_AnswerDueDate.SetToNothing()
            If Me.m_AnswerDate.IsEmpty() Then Me.m_AnswerDate.SetToNothing()
            If Me.m_MediationDateTime.IsEmpty() Then Me.m_MediationDateTime.SetToNothing()
            If Me.m_ArbitrationDateTime.IsEmpty() Then Me.m_ArbitrationDateTime.SetToNothing()
            If Me.m_TrialDateTime.IsEmpty() Then Me.m_TrialDateTime.SetToNothing()
            If Me.m_ReservationDate.IsEmpty() Then Me.m_ReservationDate.SetToNothing()
            If Me.m_StatuteOfLimitationsDate.IsEmpty() Then Me.m_StatuteOfLimitationsDate.SetToNothing()
            If Me.m_DemandDate.IsEmpty() Then Me.m_DemandDate.SetToNothing()
            If Me.m_InitialOfferDate.IsEmpty() Then Me.m_InitialOfferDate.SetToNothing()
            If Me.m_SettlementDate.IsEmpty() Then Me.m_SettlementDate.SetToNothing()
            If Me.m_VerdictDate.IsEmpty() Then Me.m_VerdictDate.SetToNothing()
            If Me.m_LastOfferDate.IsEmpty() Then Me.m_LastOfferDate.SetToNothing()
            If Me.m_Added.IsEmpty() Then Me.m_Added.SetToNothing()
            If Me.m_ExcessDate.IsEmpty() Then Me.m_ExcessDate.SetToNothing()
            If Me.m_DateFiled.IsEmpty() Then Me.m_DateFiled.SetToNothing()
            If Me.m_DateServed.IsEmpty() Then Me.m_DateServed.SetToNothing()
            If Me.m_BudgetStartDate.IsEmpty() Then Me.m_BudgetStartDate.SetToNothing()
            If Me.m_JudgmentDate.IsEmpty() Then Me.m_JudgmentDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' The serializer runs this method after the object has been written. It restores
        ''' String.Empty for strings left as Nothing and the empty state for dates left as nothing.
        ''' If the write throws before this point, the object keeps the Nothing strings and
        ''' nothing-state dates set by OnSerializingMethod.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Any string that was Nothing before serializing, or blank and made Nothing in
            ' OnSerializingMethod, ends up String.Empty. So after a write the live object holds no
            ' Nothing strings among these eleven fields.
            If Me.m_Caption Is Nothing Then Me.m_Caption = String.Empty
            If Me.m_CaseNumber Is Nothing Then Me.m_CaseNumber = String.Empty
            If Me.m_CountyDescription Is Nothing Then Me.m_CountyDescription = String.Empty
            If Me.m_ClaimAdjusterDescription Is Nothing Then Me.m_ClaimAdjusterDescription = String.Empty
            If Me.m_DocketNumber Is Nothing Then Me.m_DocketNumber = String.Empty
            If Me.m_LitigationStatusDescription Is Nothing Then Me.m_LitigationStatusDescription = String.Empty
            If Me.m_LitigationCodeDescription Is Nothing Then Me.m_LitigationCodeDescription = String.Empty
            If Me.m_LitigationCodeInformation Is Nothing Then Me.m_LitigationCodeInformation = String.Empty
            If Me.m_JudgesName Is Nothing Then Me.m_JudgesName = String.Empty
            If Me.m_Remarks Is Nothing Then Me.m_Remarks = String.Empty
            If Me.m_SuitAvoidableInformation Is Nothing Then Me.m_SuitAvoidableInformation = String.Empty
            ' This reverses the date step in OnSerializingMethod: a date in the nothing state is
            ' put back into the empty state, so the live object again reports empty for an unset
            ' date.
            If Me.m_ExpectedDate.IsNothing() Then Me.m_ExpectedDate.SetToEmpty()
            If Me.m_ReceivedDate.IsNothing() Then Me.m_ReceivedDate.SetToEmpty()
            If Me.m_ReferredDate.IsNothing() Then m_ReferredDate.SetToEmpty()
            If Me.m_AnswerDueDate.IsNothing() Then Me.m_AnswerDueDate.SetToEmpty()
            If Me.m_AnswerDate.IsNothing() Then Me.m_AnswerDate.SetToEmpty()
            If Me.m_MediationDateTime.IsNothing() Then Me.m_MediationDateTime.SetToEmpty()
            If Me.m_ArbitrationDateTime.IsNothing() Then Me.m_ArbitrationDateTime.SetToEmpty()
            If Me.m_TrialDateTime.IsNothing() Then Me.m_TrialDateTime.SetToEmpty()
            If Me.m_ReservationDate.IsNothing() Then Me.m_ReservationDate.SetToEmpty()
            If Me.m_StatuteOfLimitationsDate.IsNothing() Then Me.m_StatuteOfLimitationsDate.SetToEmpty()
            If Me.m_DemandDate.IsNothing() Then Me.m_DemandDate.SetToEmpty()
            If Me.m_InitialOfferDate.IsNothing() Then Me.m_InitialOfferDate.SetToEmpty()
            If Me.m_SettlementDate.IsNothing() Then Me.m_SettlementDate.SetToEmpty()
            If Me.m_VerdictDate.IsNothing() Then Me.m_VerdictDate.SetToEmpty()
            If Me.m_LastOfferDate.IsNothing() Then Me.m_LastOfferDate.SetToEmpty()
            If Me.m_Added.IsNothing() Then Me.m_Added.SetToEmpty()
            If Me.m_ExcessDate.IsNothing() Then Me.m_ExcessDate.SetToEmpty()
            If Me.m_DateFiled.IsNothing() Then Me.m_DateFiled.SetToEmpty()
            If Me.m_DateServed.IsNothing() Then Me.m_DateServed.SetToEmpty()
            If Me.m_BudgetStartDate.IsNothing() Then Me.m_BudgetStartDate.SetToEmpty()
            If Me.m_JudgmentDate.IsNothing() Then Me.m_JudgmentDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The serializer runs this method after filling the object from a payload. Because the
        ''' constructor is not run and blank values were left out when written, missing strings and
        ''' dates arrive in their Nothing or nothing form. This method restores the same
        ''' String.Empty and empty-date state that OnSerializedMethod gives the sender.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            ' Each of the eleven string fields that came back as Nothing, including Remarks which
            ' the constructor would normally set, becomes String.Empty. Strings present in the
            ' payload are kept exactly as read.
            If Me.m_Caption Is Nothing Then Me.m_Caption = String.Empty
            If Me.m_CaseNumber Is Nothing Then Me.m_CaseNumber = String.Empty
            If Me.m_CountyDescription Is Nothing Then Me.m_CountyDescription = String.Empty
            If Me.m_ClaimAdjusterDescription Is Nothing Then Me.m_ClaimAdjusterDescription = String.Empty
            If Me.m_DocketNumber Is Nothing Then Me.m_DocketNumber = String.Empty
            If Me.m_LitigationStatusDescription Is Nothing Then Me.m_LitigationStatusDescription = String.Empty
            If Me.m_LitigationCodeDescription Is Nothing Then Me.m_LitigationCodeDescription = String.Empty
            If Me.m_LitigationCodeInformation Is Nothing Then Me.m_LitigationCodeInformation = String.Empty
            If Me.m_JudgesName Is Nothing Then Me.m_JudgesName = String.Empty
            If Me.m_Remarks Is Nothing Then Me.m_Remarks = String.Empty
            If Me.m_SuitAvoidableInformation Is Nothing Then Me.m_SuitAvoidableInformation = String.Empty
            ' Each date read as nothing is switched to the empty state. A date holding a real
            ' value is left as read, so only unset dates change here.
            If Me.m_ExpectedDate.IsNothing() Then Me.m_ExpectedDate.SetToEmpty()
            If Me.m_ReceivedDate.IsNothing() Then Me.m_ReceivedDate.SetToEmpty()
            If Me.m_ReferredDate.IsNothing() Then m_ReferredDate.SetToEmpty()
            If Me.m_AnswerDueDate.IsNothing() Then Me.m_AnswerDueDate.SetToEmpty()
            If Me.m_AnswerDate.IsNothing() Then Me.m_AnswerDate.SetToEmpty()
            If Me.m_MediationDateTime.IsNothing() Then Me.m_MediationDateTime.SetToEmpty()
            If Me.m_ArbitrationDateTime.IsNothing() Then Me.m_ArbitrationDateTime.SetToEmpty()
            If Me.m_TrialDateTime.IsNothing() Then Me.m_TrialDateTime.SetToEmpty()
            If Me.m_ReservationDate.IsNothing() Then Me.m_ReservationDate.SetToEmpty()
            If Me.m_StatuteOfLimitationsDate.IsNothing() Then Me.m_StatuteOfLimitationsDate.SetToEmpty()
            If Me.m_DemandDate.IsNothing() Then Me.m_DemandDate.SetToEmpty()
            If Me.m_InitialOfferDate.IsNothing() Then Me.m_InitialOfferDate.SetToEmpty()
            If Me.m_SettlementDate.IsNothing() Then Me.m_SettlementDate.SetToEmpty()
            If Me.m_VerdictDate.IsNothing() Then Me.m_VerdictDate.SetToEmpty()
            If Me.m_LastOfferDate.IsNothing() Then Me.m_LastOfferDate.SetToEmpty()
            If Me.m_Added.IsNothing() Then Me.m_Added.SetToEmpty()
            If Me.m_ExcessDate.IsNothing() Then Me.m_ExcessDate.SetToEmpty()
            If Me.m_DateFiled.IsNothing() Then Me.m_DateFiled.SetToEmpty()
            If Me.m_DateServed.IsNothing() Then Me.m_DateServed.SetToEmpty()
            If Me.m_BudgetStartDate.IsNothing() Then Me.m_BudgetStartDate.SetToEmpty()
            If Me.m_JudgmentDate.IsNothing() Then Me.m_JudgmentDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
