' Defines two serializable data objects for claim witness records, each field mapped to a column
' through DataFieldAttribute and exposed on the wire through DataMemberAttribute. Every property
' getter returns its backing field as stored, and every setter passes the field, the new value and
' the property name to the inherited SetFieldValue. The serialization callbacks write the fields
' directly instead. Before writing, they turn blank strings and empty InsDateTime values into
' their null forms and switch them back afterwards. After reading, they restore the empty forms
' for any of those members that did not arrive.
Imports Diamond.Common.Objects.Claims
Namespace Objects.Claims.Witness
    ''' <summary>
    ''' WitnessForLoad maps to the ClaimWitness table of connection_company, keyed by the
    ''' claimcontrol_id and claimwitness_num pair. It derives from ClaimEntity, whereas WitnessImage
    ''' below derives from InsObject. Its EntityAttribute names four link types followed by five
    ''' Boolean flags whose handling lives in that attribute, not here.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract(Name:="ClaimWitnessForLoad", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Diamond.Common.Attributes.DataTableAttribute("connection_company", "ClaimWitness", "", New String() {"claimcontrol_id", "claimwitness_num"})> _
    <Diamond.Common.Attributes.EntityAttribute("ClaimWitnessNameLink", "ClaimWitnessAddressLink", "ClaimWitnessPhoneLink", "ClaimWitnessEmailLink", True, False, False, False, False)> _
    Public Class WitnessForLoad
        Inherits Diamond.Common.Objects.Claims.ClaimEntity
#Region "Member Variables"
        ''' <summary>
        ''' First of the two key columns listed in the DataTableAttribute. With EmitDefaultValue
        ''' False, a value of 0 is left out of the payload and reads back as 0, so an unset key and
        ''' a missing one look alike to the receiver.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimcontrol_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimControlId", EmitDefaultValue:=False)> _
        Protected m_ClaimControlId As Int32
        ''' <summary>
        ''' Second key column; together with ClaimControlId it forms the key pair named on the
        ''' class.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimwitness_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimWitnessNum", EmitDefaultValue:=False)> _
        Protected m_ClaimWitnessNum As Int32
        ''' <summary>
        ''' Maps claimlnwitness_num, a separate numbered column that is not in the key list.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimlnwitness_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimLnWitnessNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnWitnessNum As Int32
        ''' <summary>
        ''' ClaimWitnessIncidentRelationshipId and RelationshipId are two distinct columns with
        ''' their own fields, and no code in this class keeps them in step.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimwitnessincidentrelationship_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimWitnessIncidentRelationshipId", EmitDefaultValue:=False)> _
        Protected m_ClaimWitnessIncidentRelationshipId As Int32
        <Diamond.Common.Attributes.DataFieldAttribute("relationship_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="RelationshipId", EmitDefaultValue:=False)> _
        Protected m_RelationshipId As Int32
        ''' <summary>
        ''' The contract member is FavorableId while the column is favorable_yesno_id. The field
        ''' name, contract name and column name are each given separately, so renaming one leaves
        ''' the others as they were.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("favorable_yesno_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="FavorableId", EmitDefaultValue:=False)> _
        Protected m_FavorableId As Int32
        ''' <summary>
        ''' One of the two string fields that the callbacks below turn into Nothing before
        ''' serializing when blank, and into String.Empty afterwards.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("remarks")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Remarks", EmitDefaultValue:=False)> _
        Protected m_Remarks As String
        ''' <summary>
        ''' False is omitted on the wire because of EmitDefaultValue False, and a missing Boolean
        ''' deserializes as False, so the round trip still yields False.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("enabled")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Enabled", EmitDefaultValue:=False)> _
        Protected m_Enabled As Boolean
        ''' <summary>
        ''' The contract member Relationship is filled from the
        ''' claimwitnessincidentrelationship_dscr column. Its wire name therefore matches neither
        ''' its column nor the id property whose column name it shares.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimwitnessincidentrelationship_dscr")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Relationship", EmitDefaultValue:=False)> _
        Protected m_Relationship As String
#End Region
#Region "Constructors"
        ''' <summary>
        ''' The constructor assigns nothing, so a new instance starts with 0, False and Nothing.
        ''' Remarks and Relationship read as Nothing until a setter or a serialization callback
        ''' changes them.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region
#Region "Properties"
        ''' <summary>
        ''' The property name reaches SetFieldValue as a string literal, so renaming a property does
        ''' not update that string; the same pattern repeats in every setter of both classes.
        ''' </summary>
        Public Property ClaimControlId() As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId")
            End Set
        End Property

        Public Property ClaimWitnessNum() As Int32
            Get
                Return m_ClaimWitnessNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimWitnessNum, value, "ClaimWitnessNum")
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of the key pair; changing it does not alter ClaimControlId or
        ''' ClaimWitnessNum.
        ''' </summary>
        Public Property ClaimLnWitnessNum() As Int32
            Get
                Return m_ClaimLnWitnessNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimLnWitnessNum, value, "ClaimLnWitnessNum")
            End Set
        End Property

        Public Property ClaimWitnessIncidentRelationshipId() As Int32
            Get
                Return m_ClaimWitnessIncidentRelationshipId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimWitnessIncidentRelationshipId, value, "ClaimWitnessIncidentRelationshipId")
            End Set
        End Property

        Public Property RelationshipId() As Int32
            Get
                Return m_RelationshipId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_RelationshipId, value, "RelationshipId")
            End Set
        End Property

        ''' <summary>
        ''' Any Int32 is accepted here, and no range or lookup check happens in this setter before
        ''' SetFieldValue.
        ''' </summary>
        Public Property FavorableId() As Int32
            Get
                Return m_FavorableId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_FavorableId, value, "FavorableId")
            End Set
        End Property

        ''' <summary>
        ''' No trimming or null handling happens on write. Nothing or whitespace text is stored as
        ''' given and is only normalized by the serialization callbacks.
        ''' </summary>
        Public Property Remarks() As String
            Get
                Return m_Remarks
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Remarks, value, "Remarks")
            End Set
        End Property

        ''' <summary>
        ''' A plain mapped flag; nothing in this class filters or skips instances on its value.
        ''' </summary>
        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Enabled, value, "Enabled")
            End Set
        End Property

        ''' <summary>
        ''' Setting this text changes neither RelationshipId nor ClaimWitnessIncidentRelationshipId,
        ''' so keeping the description and the ids consistent is up to the caller.
        ''' </summary>
        Public Property Relationship() As String
            Get
                Return m_Relationship
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Relationship, value, "Relationship")
            End Set
        End Property
#End Region
#Region "ISerializable"
        ''' <summary>
        ''' Runs before the object is written. IsNullOrWhiteSpace is true for Nothing, an empty
        ''' string and whitespace-only text. For example, Remarks of three spaces becomes Nothing
        ''' and, with EmitDefaultValue False, is left out of the payload instead of being sent as
        ''' blanks.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
            If String.IsNullOrWhiteSpace(m_Relationship) Then m_Relationship = Nothing
        End Sub

        ''' <summary>
        ''' Runs after writing and puts both strings back to String.Empty. The original whitespace
        ''' is not restored: Remarks of three spaces before serializing is String.Empty afterwards,
        ''' so serializing changes the live object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_Relationship Is Nothing Then m_Relationship = String.Empty
        End Sub
        ''' <summary>
        ''' Members omitted on the wire arrive as Nothing, and this turns them into String.Empty.
        ''' Right after deserialization neither string is Nothing, which matches the state
        ''' OnSerializedMethod leaves behind.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Remarks Is Nothing Then m_Remarks = String.Empty
            If m_Relationship Is Nothing Then m_Relationship = String.Empty
        End Sub
#End Region
    End Class

    ''' <summary>
    ''' WitnessImage maps to the same ClaimWitness table name under connection_company, but keyed by
    ''' claimlnmaster_id and claimlnimage_num. It derives from InsObject rather than ClaimEntity and
    ''' carries no EntityAttribute. Its columns cover claim, policy, police, reporting and review
    ''' values rather than witness details.
    ''' </summary>
    <Serializable(), System.Runtime.Serialization.DataContract(Name:="ClaimWitnessImage", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <Diamond.Common.Attributes.DataTableAttribute("connection_company", "ClaimWitness", "", New String() {"claimlnmaster_id", "claimlnimage_num"})> _
    Public Class WitnessImage
        Inherits Diamond.Common.Objects.InsObject
#Region "Member Variables"
        ''' <summary>
        ''' The only IdValue field, and the serialization callbacks never touch it. When it is
        ''' Nothing, EmitDefaultValue False drops it from the payload, and it can come back as
        ''' Nothing after deserialization until the property getter replaces it.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimlnmaster_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As IdValue
        ''' <summary>
        ''' Second key column, declared as Integer, which is the same type as the Int32 used in
        ''' WitnessForLoad.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimlnimage_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' Num and the nine other String fields declared below are the ones normalized by the
        ''' callbacks. A string field added later needs a matching line in all three callbacks to
        ''' get the same treatment.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Num", EmitDefaultValue:=False)> _
        Protected m_Num As String
        <Diamond.Common.Attributes.DataFieldAttribute("claim_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String
        <Diamond.Common.Attributes.DataFieldAttribute("policy_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String
        <Diamond.Common.Attributes.DataFieldAttribute("policy_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("policyimage_num")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("naic_code")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="NAICCode", EmitDefaultValue:=False)> _
        Protected m_NAICCode As String
        <Diamond.Common.Attributes.DataFieldAttribute("misc_info")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="MiscellaneousInformation", EmitDefaultValue:=False)> _
        Protected m_MiscellaneousInformation As String
        <Diamond.Common.Attributes.DataFieldAttribute("ref_no")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReferenceNumber", EmitDefaultValue:=False)> _
        Protected m_ReferenceNumber As String
        <Diamond.Common.Attributes.DataFieldAttribute("claimcatastrophe_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCatastropheId", EmitDefaultValue:=False)> _
        Protected m_ClaimCatastropheId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("company_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("agency_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("agencyproducer_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Protected m_AgencyProducerId As Integer
        ''' <summary>
        ''' An ordinary mapped integer that is not part of the key list.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("version_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer
        ''' <summary>
        ''' EffectiveDate and the six other InsDateTime fields below are switched between their
        ''' empty and nothing states by the callbacks. Unlike ClaimLnMasterId, their getters never
        ''' create a value when the field is unset.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("eff_date")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime
        <Diamond.Common.Attributes.DataFieldAttribute("exp_date")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As InsDateTime
        ''' <summary>
        ''' TEffectiveDate and TExpirationDate map to columns separate from eff_date and exp_date.
        ''' No code here relates the two pairs or checks that an effective date precedes its
        ''' expiration date.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("teff_date")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="TEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_TEffectiveDate As InsDateTime
        <Diamond.Common.Attributes.DataFieldAttribute("texp_date")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="TExpirationDate", EmitDefaultValue:=False)> _
        Protected m_TExpirationDate As InsDateTime
        ''' <summary>
        ''' LossTimeGiven further down is a separate Boolean column, and nothing here derives it
        ''' from this date or applies it to the date.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("loss_date")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LossDate", EmitDefaultValue:=False)> _
        Protected m_LossDate As InsDateTime
        ''' <summary>
        ''' PreviouslyReported and ReportedDate are independent fields, so setting one does not
        ''' change the other.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("previously_reported")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PreviouslyReported", EmitDefaultValue:=False)> _
        Protected m_PreviouslyReported As Boolean
        <Diamond.Common.Attributes.DataFieldAttribute("reported_date")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReportedDate", EmitDefaultValue:=False)> _
        Protected m_ReportedDate As InsDateTime
        ''' <summary>
        ''' These Ln-prefixed police ids and the Claim-prefixed ones further down map to different
        ''' columns (lnpolicedept_id versus claimpolicedept_id) and are stored separately.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("lnpolicedept_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LnPoliceDepartmentId", EmitDefaultValue:=False)> _
        Protected m_LnPoliceDepartmentId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("lnpoliceofficer_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LnPoliceOfficerId", EmitDefaultValue:=False)> _
        Protected m_LnPoliceOfficerId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("notes")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="Notes", EmitDefaultValue:=False)> _
        Protected m_Notes As String
        <Diamond.Common.Attributes.DataFieldAttribute("claimtype_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimTypeId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("claimseverity_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimSeverityId", EmitDefaultValue:=False)> _
        Protected m_ClaimSeverityId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("losstimegiven")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="LossTimeGiven", EmitDefaultValue:=False)> _
        Protected m_LossTimeGiven As Boolean
        <Diamond.Common.Attributes.DataFieldAttribute("claimcontact_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimContactId", EmitDefaultValue:=False)> _
        Protected m_ClaimContactId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("claimpolicedept_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimPoliceDepartmentId", EmitDefaultValue:=False)> _
        Protected m_ClaimPoliceDepartmentId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("claimpoliceofficer_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimPoliceOfficerId", EmitDefaultValue:=False)> _
        Protected m_ClaimPoliceOfficerId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("claimfiredept_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimFireDepartmentId", EmitDefaultValue:=False)> _
        Protected m_ClaimFireDepartmentId As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("officer_badge_no")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="OfficerBadgeNumber", EmitDefaultValue:=False)> _
        Protected m_OfficerBadgeNumber As String
        <Diamond.Common.Attributes.DataFieldAttribute("police_case_no")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PoliceCaseNumber", EmitDefaultValue:=False)> _
        Protected m_PoliceCaseNumber As String
        <Diamond.Common.Attributes.DataFieldAttribute("police_notified")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="PoliceNotified", EmitDefaultValue:=False)> _
        Protected m_PoliceNotified As Boolean
        <Diamond.Common.Attributes.DataFieldAttribute("violation_text")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ViolationText", EmitDefaultValue:=False)> _
        Protected m_ViolationText As String
        <Diamond.Common.Attributes.DataFieldAttribute("claimreportedby_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimReportedById", EmitDefaultValue:=False)> _
        Protected m_ClaimReportedById As Integer
        <Diamond.Common.Attributes.DataFieldAttribute("claimreportedbymethod_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimReportedByMethodId", EmitDefaultValue:=False)> _
        Protected m_ClaimReportedByMethodId As Integer
        ''' <summary>
        ''' ReviewAgain, ReviewDate, ReviewEvery and ReviewDays are four independent columns. No
        ''' code here computes a review date from ReviewDays or checks the flags against the date.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("review_again")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReviewAgain", EmitDefaultValue:=False)> _
        Protected m_ReviewAgain As Boolean
        <Diamond.Common.Attributes.DataFieldAttribute("review_date")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReviewDate", EmitDefaultValue:=False)> _
        Protected m_ReviewDate As InsDateTime
        <Diamond.Common.Attributes.DataFieldAttribute("review_every")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReviewEvery", EmitDefaultValue:=False)> _
        Protected m_ReviewEvery As Boolean
        <Diamond.Common.Attributes.DataFieldAttribute("review_days")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ReviewDays", EmitDefaultValue:=False)> _
        Protected m_ReviewDays As Integer
        ''' <summary>
        ''' Last mapped column. A new field needs both attributes to be stored and serialized, and a
        ''' String or InsDateTime field also needs lines in the three callbacks.
        ''' </summary>
        <Diamond.Common.Attributes.DataFieldAttribute("claimcluedisp_id")> _
        <System.Runtime.Serialization.DataMemberAttribute(Name:="ClaimCLUEDispositionId", EmitDefaultValue:=False)> _
        Protected m_ClaimCLUEDispositionId As Integer
#End Region
#Region "Constructors"
        ''' <summary>
        ''' Assigns nothing, so strings start as Nothing and the other fields keep their type
        ''' defaults until a setter or a callback changes them.
        ''' </summary>
        Public Sub New()
        End Sub
#End Region
#Region "Properties"
        ''' <summary>
        ''' The getter creates an IdValue on first read when the field is Nothing, so callers never
        ''' get Nothing back. That creation assigns the field directly and does not go through
        ''' SetFieldValue.
        ''' </summary>
        Public Property ClaimLnMasterId() As IdValue
            Get
                If m_ClaimLnMasterId Is Nothing Then m_ClaimLnMasterId = New IdValue()
                Return m_ClaimLnMasterId
            End Get
            Set(ByVal value As IdValue)
                ' If Nothing ends up stored here, the next read replaces it with a fresh IdValue.
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId")
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum")
            End Set
        End Property

        Public Property Num() As String
            Get
                Return m_Num
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Num, value, "Num")
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        ''' <summary>
        ''' PolicyId and PolicyImageNum are set separately, and nothing in this class checks them
        ''' against PolicyNumber.
        ''' </summary>
        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        Public Property NAICCode() As String
            Get
                Return m_NAICCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NAICCode, value, "NAICCode")
            End Set
        End Property

        Public Property MiscellaneousInformation() As String
            Get
                Return m_MiscellaneousInformation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MiscellaneousInformation, value, "MiscellaneousInformation")
            End Set
        End Property

        Public Property ReferenceNumber() As String
            Get
                Return m_ReferenceNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ReferenceNumber, value, "ReferenceNumber")
            End Set
        End Property

        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimCatastropheId, value, "ClaimCatastropheId")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId")
            End Set
        End Property

        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AgencyProducerId, value, "AgencyProducerId")
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId")
            End Set
        End Property

        ''' <summary>
        ''' Returns the stored InsDateTime without any check. After either post-serialization
        ''' callback, a date that reported IsNothing has been set empty, so callers test its state
        ''' through InsDateTime's own members.
        ''' </summary>
        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        Public Property TEffectiveDate() As InsDateTime
            Get
                Return m_TEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TEffectiveDate, value, "TEffectiveDate")
            End Set
        End Property

        Public Property TExpirationDate() As InsDateTime
            Get
                Return m_TExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TExpirationDate, value, "TExpirationDate")
            End Set
        End Property

        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate")
            End Set
        End Property

        Public Property PreviouslyReported() As Boolean
            Get
                Return m_PreviouslyReported
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PreviouslyReported, value, "PreviouslyReported")
            End Set
        End Property

        Public Property ReportedDate() As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReportedDate, value, "ReportedDate")
            End Set
        End Property

        Public Property LnPoliceDepartmentId() As Integer
            Get
                Return m_LnPoliceDepartmentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LnPoliceDepartmentId, value, "LnPoliceDepartmentId")
            End Set
        End Property

        Public Property LnPoliceOfficerId() As Integer
            Get
                Return m_LnPoliceOfficerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LnPoliceOfficerId, value, "LnPoliceOfficerId")
            End Set
        End Property

        Public Property Notes() As String
            Get
                Return m_Notes
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Notes, value, "Notes")
            End Set
        End Property

        ''' <summary>
        ''' ClaimTypeId and ClaimSeverityId are plain integers, and no lookup or validation happens
        ''' in their setters.
        ''' </summary>
        Public Property ClaimTypeId() As Integer
            Get
                Return m_ClaimTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimTypeId, value, "ClaimTypeId")
            End Set
        End Property

        Public Property ClaimSeverityId() As Integer
            Get
                Return m_ClaimSeverityId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimSeverityId, value, "ClaimSeverityId")
            End Set
        End Property

        Public Property LossTimeGiven() As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_LossTimeGiven, value, "LossTimeGiven")
            End Set
        End Property

        Public Property ClaimContactId() As Integer
            Get
                Return m_ClaimContactId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimContactId, value, "ClaimContactId")
            End Set
        End Property

        Public Property ClaimPoliceDepartmentId() As Integer
            Get
                Return m_ClaimPoliceDepartmentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPoliceDepartmentId, value, "ClaimPoliceDepartmentId")
            End Set
        End Property

        Public Property ClaimPoliceOfficerId() As Integer
            Get
                Return m_ClaimPoliceOfficerId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimPoliceOfficerId, value, "ClaimPoliceOfficerId")
            End Set
        End Property

        Public Property ClaimFireDepartmentId() As Integer
            Get
                Return m_ClaimFireDepartmentId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimFireDepartmentId, value, "ClaimFireDepartmentId")
            End Set
        End Property

        Public Property OfficerBadgeNumber() As String
            Get
                Return m_OfficerBadgeNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OfficerBadgeNumber, value, "OfficerBadgeNumber")
            End Set
        End Property

        Public Property PoliceCaseNumber() As String
            Get
                Return m_PoliceCaseNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PoliceCaseNumber, value, "PoliceCaseNumber")
            End Set
        End Property

        Public Property PoliceNotified() As Boolean
            Get
                Return m_PoliceNotified
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_PoliceNotified, value, "PoliceNotified")
            End Set
        End Property

        Public Property ViolationText() As String
            Get
                Return m_ViolationText
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ViolationText, value, "ViolationText")
            End Set
        End Property

        Public Property ClaimReportedById() As Integer
            Get
                Return m_ClaimReportedById
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimReportedById, value, "ClaimReportedById")
            End Set
        End Property

        Public Property ClaimReportedByMethodId() As Integer
            Get
                Return m_ClaimReportedByMethodId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimReportedByMethodId, value, "ClaimReportedByMethodId")
            End Set
        End Property

        Public Property ReviewAgain() As Boolean
            Get
                Return m_ReviewAgain
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ReviewAgain, value, "ReviewAgain")
            End Set
        End Property

        Public Property ReviewDate() As InsDateTime
            Get
                Return m_ReviewDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ReviewDate, value, "ReviewDate")
            End Set
        End Property

        Public Property ReviewEvery() As Boolean
            Get
                Return m_ReviewEvery
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ReviewEvery, value, "ReviewEvery")
            End Set
        End Property

        ''' <summary>
        ''' Any Integer is accepted, including zero or negative values; no range check happens in
        ''' this setter.
        ''' </summary>
        Public Property ReviewDays() As Integer
            Get
                Return m_ReviewDays
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ReviewDays, value, "ReviewDays")
            End Set
        End Property

        Public Property ClaimCLUEDispositionId() As Integer
            Get
                Return m_ClaimCLUEDispositionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimCLUEDispositionId, value, "ClaimCLUEDispositionId")
            End Set
        End Property
#End Region
#Region "ISerializable"
        ''' <summary>
        ''' Runs before writing. Each blank string (Nothing, empty or whitespace only) becomes
        ''' Nothing, so EmitDefaultValue False leaves it out. For example, Notes holding a single
        ''' tab is dropped from the payload, while Notes holding "x" is sent unchanged.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_Num) Then m_Num = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_NAICCode) Then m_NAICCode = Nothing
            If String.IsNullOrWhiteSpace(m_MiscellaneousInformation) Then m_MiscellaneousInformation = Nothing
            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then m_ReferenceNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Notes) Then m_Notes = Nothing
            If String.IsNullOrWhiteSpace(m_OfficerBadgeNumber) Then m_OfficerBadgeNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PoliceCaseNumber) Then m_PoliceCaseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ViolationText) Then m_ViolationText = Nothing
            ' Dates use InsDateTime's own IsEmpty test and SetToNothing, called on the field
            ' itself, in place of the string check used above.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            If m_TEffectiveDate.IsEmpty Then m_TEffectiveDate.SetToNothing()
            If m_TExpirationDate.IsEmpty Then m_TExpirationDate.SetToNothing()
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
            If m_ReportedDate.IsEmpty Then m_ReportedDate.SetToNothing()
            If m_ReviewDate.IsEmpty Then m_ReviewDate.SetToNothing()
        End Sub
        ''' <summary>
        ''' Runs after writing and reverses the null forms: Nothing strings become String.Empty, and
        ''' dates reporting IsNothing are set empty. Whitespace text turned into Nothing before
        ''' writing comes back as String.Empty rather than the original blanks, and a date that was
        ''' already in its nothing state before serializing also ends up empty.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Num Is Nothing Then m_Num = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_NAICCode Is Nothing Then m_NAICCode = String.Empty
            If m_MiscellaneousInformation Is Nothing Then m_MiscellaneousInformation = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_Notes Is Nothing Then m_Notes = String.Empty
            If m_OfficerBadgeNumber Is Nothing Then m_OfficerBadgeNumber = String.Empty
            If m_PoliceCaseNumber Is Nothing Then m_PoliceCaseNumber = String.Empty
            If m_ViolationText Is Nothing Then m_ViolationText = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_TEffectiveDate.IsNothing Then m_TEffectiveDate.SetToEmpty()
            If m_TExpirationDate.IsNothing Then m_TExpirationDate.SetToEmpty()
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
            If m_ReviewDate.IsNothing Then m_ReviewDate.SetToEmpty()
        End Sub
        ''' <summary>
        ''' Applies the same conversions as OnSerializedMethod to a freshly read object, so members
        ''' missing from the payload end up as String.Empty or empty dates. A field left out of this
        ''' list keeps whatever deserialization produced.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_Num Is Nothing Then m_Num = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_NAICCode Is Nothing Then m_NAICCode = String.Empty
            If m_MiscellaneousInformation Is Nothing Then m_MiscellaneousInformation = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_Notes Is Nothing Then m_Notes = String.Empty
            If m_OfficerBadgeNumber Is Nothing Then m_OfficerBadgeNumber = String.Empty
            If m_PoliceCaseNumber Is Nothing Then m_PoliceCaseNumber = String.Empty
            If m_ViolationText Is Nothing Then m_ViolationText = String.Empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_TEffectiveDate.IsNothing Then m_TEffectiveDate.SetToEmpty()
            If m_TExpirationDate.IsNothing Then m_TExpirationDate.SetToEmpty()
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
            If m_ReviewDate.IsNothing Then m_ReviewDate.SetToEmpty()
        End Sub
#End Region
    End Class

End Namespace
