Namespace Objects.Claims.LossNotice
    ''' <summary>
    ''' One stored version of a first notice of loss, read and written as a row of ClaimLnImage. Its
    ''' key is ClaimLnMasterId and ClaimLnImageNum together, so two rows with the same master id
    ''' differ by image number. On the wire the contract is named ClaimLossNoticeImage, not LnImage.
    ''' Renaming the class leaves the contract alone, but changing Name or the namespace breaks any
    ''' client built against the existing contract.
    ''' </summary>
    <Serializable()>
    <System.Runtime.Serialization.DataContract(Name:="ClaimLossNoticeImage", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Attributes.DataTable("connection_company", "ClaimLnImage", "", New String() {"claimlnmaster_id", "claimlnimage_num"})>
    Public Class LnImage
        Inherits InsObject

#Region " Class Level Variables "
        ''' <summary>
        ''' With EmitDefaultValue:=False, a member equal to its type default (0, False or Nothing)
        ''' is left out of the message, and the receiver sees that same default. Column names in
        ''' DataField and wire names in DataMember are fixed by the table and the contract; changing
        ''' either one means the stored column or the remote side no longer matches.
        ''' </summary>
        <Attributes.DataField("claimlnmaster_id"), Runtime.Serialization.DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> _
        Protected m_ClaimLnMasterId As Integer
        ''' <summary>
        ''' Second half of the row key. An image number of 0 equals the Integer default, so it is
        ''' left out of the message and the receiver also reads 0. The message does not show whether
        ''' the sender set 0 or never set the value. Nothing in this class checks that the master id
        ''' and image number pair is unique; the pair is only declared in the class's DataTable
        ''' attribute.
        ''' </summary>
        <Attributes.DataField("claimlnimage_num"), Runtime.Serialization.DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> _
        Protected m_ClaimLnImageNum As Integer
        ''' <summary>
        ''' PackagePartNum and PolicyTypeId are plain Integer values with no initializer. A new
        ''' object holds 0 in each and sends neither until a nonzero value is set. Nothing in this
        ''' class checks their range.
        ''' </summary>
        <Attributes.DataField("packagepart_num"), Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer
        <Attributes.DataField("policytype_id"), Runtime.Serialization.DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)> _
        Protected m_PolicyTypeId As Integer
        ''' <summary>
        ''' Num has no initializer, so on a new object it is Nothing until it is set, serialized
        ''' once or deserialized. After any of those hooks it reads String.Empty. It is one of the
        ''' thirteen strings named in all three hook methods below.
        ''' </summary>
        <Attributes.DataField("num"), Runtime.Serialization.DataMember(Name:="Num", EmitDefaultValue:=False)> _
        Protected m_Num As String
        ''' <summary>
        ''' The claim number is kept as text, not as an Integer. A value with surrounding spaces,
        ''' such as " 12 ", is sent with its spaces, because the blanking test only catches strings
        ''' that are empty or whitespace-only.
        ''' </summary>
        <Attributes.DataField("claim_num"), Runtime.Serialization.DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> _
        Protected m_ClaimNumber As String
        <Attributes.DataField("policy_num"), Runtime.Serialization.DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> _
        Protected m_PolicyNumber As String
        ''' <summary>
        ''' The column is external_policysystem_identifier while the property and wire name end in
        ''' Id. It is an Integer, so a value of 0 is not sent and reads as 0 on the other side.
        ''' </summary>
        <Attributes.DataField("external_policysystem_identifier"), Runtime.Serialization.DataMember(Name:="ExternalPolicySystemId", EmitDefaultValue:=False)> _
        Protected m_ExternalPolicySystemId As Integer
        <Attributes.DataField("policy_id"), Runtime.Serialization.DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
        Protected m_PolicyId As Integer
        ''' <summary>
        ''' PolicyImageNum is stored next to PolicyId, but nothing in this class checks one against
        ''' the other. Setting PolicyId leaves PolicyImageNum as it was.
        ''' </summary>
        <Attributes.DataField("policyimage_num"), Runtime.Serialization.DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> _
        Protected m_PolicyImageNum As Integer
        ''' <summary>
        ''' The code is a String, not a number, so leading zeros survive: "01234" is sent as those
        ''' five characters. A code of only spaces is blanked before a write and arrives as
        ''' String.Empty.
        ''' </summary>
        <Attributes.DataField("naic_code"), Runtime.Serialization.DataMember(Name:="NAICCode", EmitDefaultValue:=False)> _
        Protected m_NAICCode As String
        <Attributes.DataField("misc_info"), Runtime.Serialization.DataMember(Name:="MiscellaneousInformation", EmitDefaultValue:=False)> _
        Protected m_MiscellaneousInformation As String
        <Attributes.DataField("ref_no"), Runtime.Serialization.DataMember(Name:="ReferenceNumber", EmitDefaultValue:=False)> _
        Protected m_ReferenceNumber As String
        <Attributes.DataField("claimcatastrophe_id"), Runtime.Serialization.DataMember(Name:="ClaimCatastropheId", EmitDefaultValue:=False)> _
        Protected m_ClaimCatastropheId As Integer = -1
        <Attributes.DataField("company_id"), Runtime.Serialization.DataMember(Name:="CompanyId", EmitDefaultValue:=False)> _
        Protected m_CompanyId As Integer
        ''' <summary>
        ''' AgencyId and AgencyProducerId are separate values. Nothing here requires the producer to
        ''' belong to the agency or clears one when the other changes.
        ''' </summary>
        <Attributes.DataField("agency_id"), Runtime.Serialization.DataMember(Name:="AgencyId", EmitDefaultValue:=False)> _
        Protected m_AgencyId As Integer
        <Attributes.DataField("agencyproducer_id"), Runtime.Serialization.DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> _
        Protected m_AgencyProducerId As Integer
        <Attributes.DataField("version_id"), Runtime.Serialization.DataMember(Name:="VersionId", EmitDefaultValue:=False)> _
        Protected m_VersionId As Integer
        ''' <summary>
        ''' EffectiveDate is the first of ten InsDateTime members, and each of the ten appears in
        ''' all three hook methods below. An empty date is put in its Nothing state before a write
        ''' and left out of the message. Afterwards it is turned back to empty on both sides. None
        ''' of the ten has an initializer here.
        ''' </summary>
        <Attributes.DataField("eff_date"), Runtime.Serialization.DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)> _
        Protected m_EffectiveDate As InsDateTime
        <Attributes.DataField("exp_date"), Runtime.Serialization.DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)> _
        Protected m_ExpirationDate As InsDateTime
        ''' <summary>
        ''' TEffectiveDate and TExpirationDate use the teff_date and texp_date columns and are set
        ''' independently of EffectiveDate and ExpirationDate. Nothing in this class copies or
        ''' compares them, or checks that an expiration falls after an effective date.
        ''' </summary>
        <Attributes.DataField("teff_date"), Runtime.Serialization.DataMember(Name:="TEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_TEffectiveDate As InsDateTime
        <Attributes.DataField("texp_date"), Runtime.Serialization.DataMember(Name:="TExpirationDate", EmitDefaultValue:=False)> _
        Protected m_TExpirationDate As InsDateTime
        ''' <summary>
        ''' LossDate and LossTimeGiven, further down, are separate members, and this class never
        ''' sets either one from the other.
        ''' </summary>
        <Attributes.DataField("loss_date"), Runtime.Serialization.DataMember(Name:="LossDate", EmitDefaultValue:=False)> _
        Protected m_LossDate As InsDateTime
        ''' <summary>
        ''' False is the Boolean default, so PreviouslyReported is only sent when True. A receiver
        ''' reading a message without the element gets False, the same as an explicit False.
        ''' </summary>
        <Attributes.DataField("previously_reported"), Runtime.Serialization.DataMember(Name:="PreviouslyReported", EmitDefaultValue:=False)> _
        Protected m_PreviouslyReported As Boolean
        ''' <summary>
        ''' Unlike every other Boolean member here, ClaimsMade has no EmitDefaultValue:=False, so it
        ''' is written on every serialization, False included. A reader of the message always finds
        ''' this element; adding that setting would make a False value disappear from the message.
        ''' </summary>
        <Attributes.DataField("claims_made"), Runtime.Serialization.DataMember(Name:="ClaimsMade")> _
        Protected m_ClaimsMade As Boolean
        <Attributes.DataField("reported_date"), Runtime.Serialization.DataMember(Name:="ReportedDate", EmitDefaultValue:=False)> _
        Protected m_ReportedDate As InsDateTime
        ''' <summary>
        ''' LnPoliceDepartmentId and LnPoliceOfficerId use the lnpolicedept_id and
        ''' lnpoliceofficer_id columns. ClaimPoliceDepartmentId and ClaimPoliceOfficerId below are
        ''' separate fields, using claimpolicedept_id and claimpoliceofficer_id. Setting one pair
        ''' does not change the other.
        ''' </summary>
        <Attributes.DataField("lnpolicedept_id"), Runtime.Serialization.DataMember(Name:="LnPoliceDepartmentId", EmitDefaultValue:=False)> _
        Protected m_LnPoliceDepartmentId As Integer
        <Attributes.DataField("lnpoliceofficer_id"), Runtime.Serialization.DataMember(Name:="LnPoliceOfficerId", EmitDefaultValue:=False)> _
        Protected m_LnPoliceOfficerId As Integer
        <Attributes.DataField("notes"), Runtime.Serialization.DataMember(Name:="Notes", EmitDefaultValue:=False)> _
        Protected m_Notes As String = String.Empty
        <Attributes.DataField("notes_title"), Runtime.Serialization.DataMember(Name:="NoteTitle", EmitDefaultValue:=False)> _
        Protected m_NoteTitle As String
        <Attributes.DataField("notestype_id"), Runtime.Serialization.DataMember(Name:="NotesTypeId", EmitDefaultValue:=False)> _
        Protected m_NotesTypeId As Integer
        <Attributes.DataField("claimtype_id"), Runtime.Serialization.DataMember(Name:="ClaimTypeId", EmitDefaultValue:=False)> _
        Protected m_ClaimTypeId As Integer
        <Attributes.DataField("claimseverity_id"), Runtime.Serialization.DataMember(Name:="ClaimSeverityId", EmitDefaultValue:=False)> _
        Protected m_ClaimSeverityId As Integer
        <Attributes.DataField("losstimegiven"), Runtime.Serialization.DataMember(Name:="LossTimeGiven", EmitDefaultValue:=False)> _
        Protected m_LossTimeGiven As Boolean
        <Attributes.DataField("claimcontact_id"), Runtime.Serialization.DataMember(Name:="ClaimContactId", EmitDefaultValue:=False)> _
        Protected m_ClaimContactId As Integer
        <Attributes.DataField("claimpolicedept_id"), Runtime.Serialization.DataMember(Name:="ClaimPoliceDepartmentId", EmitDefaultValue:=False)> _
        Protected m_ClaimPoliceDepartmentId As Integer
        <Attributes.DataField("claimpoliceofficer_id"), Runtime.Serialization.DataMember(Name:="ClaimPoliceOfficerId", EmitDefaultValue:=False)> _
        Protected m_ClaimPoliceOfficerId As Integer
        <Attributes.DataField("claimfiredept_id"), Runtime.Serialization.DataMember(Name:="ClaimFireDepartmentId", EmitDefaultValue:=False)> _
        Protected m_ClaimFireDepartmentId As Integer
        ''' <summary>
        ''' OfficerBadgeNumber and PoliceCaseNumber are text, so a value like "007" keeps its
        ''' leading zeros. Whitespace-only values are blanked before a write and read back as
        ''' String.Empty.
        ''' </summary>
        <Attributes.DataField("officer_badge_no"), Runtime.Serialization.DataMember(Name:="OfficerBadgeNumber", EmitDefaultValue:=False)> _
        Protected m_OfficerBadgeNumber As String
        <Attributes.DataField("police_case_no"), Runtime.Serialization.DataMember(Name:="PoliceCaseNumber", EmitDefaultValue:=False)> _
        Protected m_PoliceCaseNumber As String
        ''' <summary>
        ''' PoliceNotified is stored apart from the badge and case numbers. A case number can be set
        ''' while PoliceNotified is False, and nothing here ties the two together.
        ''' </summary>
        <Attributes.DataField("police_notified"), Runtime.Serialization.DataMember(Name:="PoliceNotified", EmitDefaultValue:=False)> _
        Protected m_PoliceNotified As Boolean
        <Attributes.DataField("violation_text"), Runtime.Serialization.DataMember(Name:="ViolationText", EmitDefaultValue:=False)> _
        Protected m_ViolationText As String
        <Attributes.DataField("claimreportedby_id"), Runtime.Serialization.DataMember(Name:="ClaimReportedById", EmitDefaultValue:=False)> _
        Protected m_ClaimReportedById As Integer
        <Attributes.DataField("claimreportedbymethod_id"), Runtime.Serialization.DataMember(Name:="ClaimReportedByMethodId", EmitDefaultValue:=False)> _
        Protected m_ClaimReportedByMethodId As Integer
        ''' <summary>
        ''' The four review members (ReviewAgain, ReviewDate, ReviewEvery and ReviewDays) are
        ''' independent. Nothing in this class works out ReviewDate from ReviewDays, or clears the
        ''' others when ReviewAgain is False. A ReviewDays of 0 is not sent and arrives as 0.
        ''' </summary>
        <Attributes.DataField("review_again"), Runtime.Serialization.DataMember(Name:="ReviewAgain", EmitDefaultValue:=False)> _
        Protected m_ReviewAgain As Boolean
        <Attributes.DataField("review_date"), Runtime.Serialization.DataMember(Name:="ReviewDate", EmitDefaultValue:=False)> _
        Protected m_ReviewDate As InsDateTime
        <Attributes.DataField("review_every"), Runtime.Serialization.DataMember(Name:="ReviewEvery", EmitDefaultValue:=False)> _
        Protected m_ReviewEvery As Boolean
        <Attributes.DataField("review_days"), Runtime.Serialization.DataMember(Name:="ReviewDays", EmitDefaultValue:=False)> _
        Protected m_ReviewDays As Integer
        ''' <summary>
        ''' The property and wire name say LossHistory, but the column is claimcluedisp_id; search
        ''' for both names when tracing this value.
        ''' </summary>
        <Attributes.DataField("claimcluedisp_id"), Runtime.Serialization.DataMember(Name:="ClaimLossHistoryDispId", EmitDefaultValue:=False)> _
        Protected m_ClaimLossHistoryDispId As Integer
        <Attributes.DataField("previous_loss_indicator"), Runtime.Serialization.DataMember(Name:="PreviousLossIndicator", EmitDefaultValue:=False)> _
        Protected m_PreviousLossIndicator As Boolean
        <Attributes.DataField("has_public_adjuster"), Runtime.Serialization.DataMember(Name:="HasPublicAdjuster", EmitDefaultValue:=False)> _
        Protected m_HasPublicAdjuster As Boolean
        <Attributes.DataField("is_clinic_notified"), Runtime.Serialization.DataMember(Name:="IsClinicNotified", EmitDefaultValue:=False)> _
        Protected m_IsClinicNotified As Boolean
        <Attributes.DataField("last_known_location"), Runtime.Serialization.DataMember(Name:="LastKnownLocation", EmitDefaultValue:=False)> _
        Protected m_LastKnownLocation As String
        <Attributes.DataField("claim_amount_requested"), Runtime.Serialization.DataMember(Name:="ClaimAmountRequested", EmitDefaultValue:=False)> _
        Protected m_ClaimAmountRequested As Decimal
        ''' <summary>
        ''' HasRelatedTreatments with RelatedTreatmentDscr, and HasOtherInsurance with
        ''' OtherInsuranceDscr, are pairs only by name. Setting a flag to False leaves its
        ''' description untouched, and the description is still sent while the flag is False.
        ''' </summary>
        <Attributes.DataField("has_related_treatments"), Runtime.Serialization.DataMember(Name:="HasRelatedTreatments", EmitDefaultValue:=False)> _
        Protected m_HasRelatedTreatments As Boolean
        <Attributes.DataField("related_treatment_dscr"), Runtime.Serialization.DataMember(Name:="RelatedTreatmentDscr", EmitDefaultValue:=False)> _
        Protected m_RelatedTreatmentDscr As String
        <Attributes.DataField("has_other_insurance"), Runtime.Serialization.DataMember(Name:="HasOtherInsurance", EmitDefaultValue:=False)> _
        Protected m_HasOtherInsurance As Boolean
        <Attributes.DataField("other_insurance_dscr"), Runtime.Serialization.DataMember(Name:="OtherInsuranceDscr", EmitDefaultValue:=False)> _
        Protected m_OtherInsuranceDscr As String
        <Attributes.DataField("is_vacation_planned"), Runtime.Serialization.DataMember(Name:="IsVacationPlanned", EmitDefaultValue:=False)> _
        Protected m_IsVacationPlanned As Boolean
        <Attributes.DataField("is_vacation_cancelled"), Runtime.Serialization.DataMember(Name:="IsVacationCancelled", EmitDefaultValue:=False)> _
        Protected m_IsVacationCancelled As Boolean
        ''' <summary>
        ''' IsEuthanizedVetAdvice is stored apart from IsEuthanized, and nothing here clears it when
        ''' IsEuthanized is False. In the same way, IsVacationPlanned and IsVacationCancelled can
        ''' both be True at once.
        ''' </summary>
        <Attributes.DataField("is_euthanized"), Runtime.Serialization.DataMember(Name:="IsEuthanized", EmitDefaultValue:=False)> _
        Protected m_IsEuthanized As Boolean
        <Attributes.DataField("is_euthanized_vet_advice"), Runtime.Serialization.DataMember(Name:="IsEuthanizedVetAdvice", EmitDefaultValue:=False)> _
        Protected m_IsEuthanizedVetAdvice As Boolean
        ''' <summary>
        ''' Nothing in this class compares the admittance and discharge dates, so a discharge date
        ''' earlier than the admittance date is not rejected here.
        ''' </summary>
        <Attributes.DataField("hospital_admittance_date"), Runtime.Serialization.DataMember(Name:="HospitalAdmittanceDate", EmitDefaultValue:=False)> _
        Protected m_HospitalAdmittanceDate As InsDateTime
        <Attributes.DataField("hospital_discharge_date"), Runtime.Serialization.DataMember(Name:="HospitalDischargeDate", EmitDefaultValue:=False)> _
        Protected m_HospitalDischargeDate As InsDateTime
        ''' <summary>
        ''' Stored as given. Nothing in this class derives it from HospitalAdmittanceDate and
        ''' HospitalDischargeDate, so the three values are set independently.
        ''' </summary>
        <Attributes.DataField("hospital_duration_days"), Runtime.Serialization.DataMember(Name:="HospitalDurationDays", EmitDefaultValue:=False)> _
        Protected m_HospitalDurationDays As Integer
        ''' <summary>
        ''' The DataField text is Illness_start_date, with a capital I, unlike the other
        ''' all-lower-case column names. Match it as written when searching.
        ''' </summary>
        <Attributes.DataField("Illness_start_date"), Runtime.Serialization.DataMember(Name:="IllnessStartDate", EmitDefaultValue:=False)> _
        Protected m_IllnessStartDate As InsDateTime
        ''' <summary>
        ''' The column is is_policy_verified, while the property and wire name drop the Is and read
        ''' PolicyVerified.
        ''' </summary>
        <Attributes.DataField("is_policy_verified"), Runtime.Serialization.DataMember(Name:="PolicyVerified", EmitDefaultValue:=False)> _
        Protected m_PolicyVerified As Boolean
        ''' <summary>
        ''' Always written, even when Nothing, and not part of the blanking lists. It keeps whatever
        ''' value it holds, Nothing included, across a round trip.
        ''' </summary>
        <Attributes.DataField("corvel_business_unit_company_code"), Runtime.Serialization.DataMember(Name:="CorvelBusinessUnitCompanyCode")> _
        Protected m_CorvelBusinessUnitCompanyCode As String
#End Region

#Region " Public Properites "
        ''' <summary>
        ''' Each property below pairs a getter, which returns its backing field with no conversion,
        ''' with a setter. Because of that, a string getter can return Nothing or String.Empty
        ''' depending on whether a serialization hook has run on the object.
        ''' </summary>
        Public Property ClaimLnMasterId() As Integer
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Integer)
                ' Each setter hands the property name, the backing field and the new value to
                ' SetFieldValue rather than assigning the field. The name is plain text, so
                ' nothing at compile time keeps it in step with the property when one of them is
                ' renamed.
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId")
            End Set
        End Property

        Public Property ClaimLnImageNum() As Integer
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Integer)
                ' This changes half of the declared row key. Nothing in this setter checks whether
                ' another image under the same master id already uses the new number.
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum")
            End Set
        End Property

        Public Property PackagePartNum() As Integer
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
            End Set
        End Property

        Public Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyTypeId, value, "PolicyTypeId")
            End Set
        End Property

        Public Property Num() As String
            Get
                Return m_Num
            End Get
            Set(value As String)
                SetFieldValue(m_Num, value, "Num")
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ClaimNumber, value, "ClaimNumber")
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                Return m_PolicyNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        Public Property ExternalPolicySystemId() As Integer
            Get
                Return m_ExternalPolicySystemId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExternalPolicySystemId, value, "ExternalPolicySystemId")
            End Set
        End Property

        Public Property PolicyId() As Integer
            Get
                Return m_PolicyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property PolicyImageNum() As Integer
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        Public Property NAICCode() As String
            Get
                Return m_NAICCode
            End Get
            Set(value As String)
                SetFieldValue(m_NAICCode, value, "NAICCode")
            End Set
        End Property

        Public Property MiscellaneousInformation() As String
            Get
                Return m_MiscellaneousInformation
            End Get
            Set(value As String)
                SetFieldValue(m_MiscellaneousInformation, value, "MiscellaneousInformation")
            End Set
        End Property

        Public Property ReferenceNumber() As String
            Get
                Return m_ReferenceNumber
            End Get
            Set(value As String)
                SetFieldValue(m_ReferenceNumber, value, "ReferenceNumber")
            End Set
        End Property

        ''' <summary>
        ''' On a new object this returns -1 from the field initializer. After deserializing a
        ''' message that lacked the member, it returns 0.
        ''' </summary>
        Public Property ClaimCatastropheId() As Integer
            Get
                Return m_ClaimCatastropheId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimCatastropheId, value, "ClaimCatastropheId")
            End Set
        End Property

        Public Property CompanyId() As Integer
            Get
                Return m_CompanyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property AgencyId() As Integer
            Get
                Return m_AgencyId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyId, value, "AgencyId")
            End Set
        End Property

        Public Property AgencyProducerId() As Integer
            Get
                Return m_AgencyProducerId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AgencyProducerId, value, "AgencyProducerId")
            End Set
        End Property

        Public Property VersionId() As Integer
            Get
                Return m_VersionId
            End Get
            Set(value As Integer)
                SetFieldValue(m_VersionId, value, "VersionId")
            End Set
        End Property

        Public Property EffectiveDate() As InsDateTime
            Get
                Return m_EffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EffectiveDate, value, "EffectiveDate")
            End Set
        End Property

        Public Property ExpirationDate() As InsDateTime
            Get
                Return m_ExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ExpirationDate, value, "ExpirationDate")
            End Set
        End Property

        Public Property TEffectiveDate() As InsDateTime
            Get
                Return m_TEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_TEffectiveDate, value, "TEffectiveDate")
            End Set
        End Property

        Public Property TExpirationDate() As InsDateTime
            Get
                Return m_TExpirationDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_TExpirationDate, value, "TExpirationDate")
            End Set
        End Property

        Public Property LossDate() As InsDateTime
            Get
                Return m_LossDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LossDate, value, "LossDate")
            End Set
        End Property

        Public Property PreviouslyReported() As Boolean
            Get
                Return m_PreviouslyReported
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PreviouslyReported, value, "PreviouslyReported")
            End Set
        End Property

        Public Property ClaimsMade() As Boolean
            Get
                Return m_ClaimsMade
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ClaimsMade, value, "ClaimsMade")
            End Set
        End Property

        Public Property ReportedDate() As InsDateTime
            Get
                Return m_ReportedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReportedDate, value, "ReportedDate")
            End Set
        End Property

        Public Property LnPoliceDepartmentId() As Integer
            Get
                Return m_LnPoliceDepartmentId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LnPoliceDepartmentId, value, "LnPoliceDepartmentId")
            End Set
        End Property

        Public Property LnPoliceOfficerId() As Integer
            Get
                Return m_LnPoliceOfficerId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LnPoliceOfficerId, value, "LnPoliceOfficerId")
            End Set
        End Property

        ''' <summary>
        ''' Returns String.Empty on a new object, unlike most string properties here, which return
        ''' Nothing until they are set or a hook has run.
        ''' </summary>
        Public Property Notes() As String
            Get
                Return m_Notes
            End Get
            Set(value As String)
                SetFieldValue(m_Notes, value, "Notes")
            End Set
        End Property

        ''' <summary>
        ''' Can still return Nothing after a round trip, because no hook touches this member.
        ''' </summary>
        Public Property NoteTitle() As String
            Get
                Return m_NoteTitle
            End Get
            Set(value As String)
                SetFieldValue(m_NoteTitle, value, "NoteTitle")
            End Set
        End Property

        Public Property NotesTypeId() As Integer
            Get
                Return m_NotesTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NotesTypeId, value, "NotesTypeId")
            End Set
        End Property

        Public Property ClaimTypeId() As Integer
            Get
                Return m_ClaimTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimTypeId, value, "ClaimTypeId")
            End Set
        End Property

        Public Property ClaimSeverityId() As Integer
            Get
                Return m_ClaimSeverityId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimSeverityId, value, "ClaimSeverityId")
            End Set
        End Property

        Public Property LossTimeGiven() As Boolean
            Get
                Return m_LossTimeGiven
            End Get
            Set(value As Boolean)
                SetFieldValue(m_LossTimeGiven, value, "LossTimeGiven")
            End Set
        End Property

        Public Property ClaimContactId() As Integer
            Get
                Return m_ClaimContactId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimContactId, value, "ClaimContactId")
            End Set
        End Property

        Public Property ClaimPoliceDepartmentId() As Integer
            Get
                Return m_ClaimPoliceDepartmentId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPoliceDepartmentId, value, "ClaimPoliceDepartmentId")
            End Set
        End Property

        Public Property ClaimPoliceOfficerId() As Integer
            Get
                Return m_ClaimPoliceOfficerId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimPoliceOfficerId, value, "ClaimPoliceOfficerId")
            End Set
        End Property

        Public Property ClaimFireDepartmentId() As Integer
            Get
                Return m_ClaimFireDepartmentId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimFireDepartmentId, value, "ClaimFireDepartmentId")
            End Set
        End Property

        Public Property OfficerBadgeNumber() As String
            Get
                Return m_OfficerBadgeNumber
            End Get
            Set(value As String)
                SetFieldValue(m_OfficerBadgeNumber, value, "OfficerBadgeNumber")
            End Set
        End Property

        Public Property PoliceCaseNumber() As String
            Get
                Return m_PoliceCaseNumber
            End Get
            Set(value As String)
                SetFieldValue(m_PoliceCaseNumber, value, "PoliceCaseNumber")
            End Set
        End Property

        Public Property PoliceNotified() As Boolean
            Get
                Return m_PoliceNotified
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PoliceNotified, value, "PoliceNotified")
            End Set
        End Property

        Public Property ViolationText() As String
            Get
                Return m_ViolationText
            End Get
            Set(value As String)
                SetFieldValue(m_ViolationText, value, "ViolationText")
            End Set
        End Property

        Public Property ClaimReportedById() As Integer
            Get
                Return m_ClaimReportedById
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimReportedById, value, "ClaimReportedById")
            End Set
        End Property

        Public Property ClaimReportedByMethodId() As Integer
            Get
                Return m_ClaimReportedByMethodId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimReportedByMethodId, value, "ClaimReportedByMethodId")
            End Set
        End Property

        Public Property ReviewAgain() As Boolean
            Get
                Return m_ReviewAgain
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReviewAgain, value, "ReviewAgain")
            End Set
        End Property

        Public Property ReviewDate() As InsDateTime
            Get
                Return m_ReviewDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ReviewDate, value, "ReviewDate")
            End Set
        End Property

        Public Property ReviewEvery() As Boolean
            Get
                Return m_ReviewEvery
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReviewEvery, value, "ReviewEvery")
            End Set
        End Property

        Public Property ReviewDays() As Integer
            Get
                Return m_ReviewDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_ReviewDays, value, "ReviewDays")
            End Set
        End Property

        Public Property ClaimLossHistoryDispId() As Integer
            Get
                Return m_ClaimLossHistoryDispId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ClaimLossHistoryDispId, value, "ClaimLossHistoryDispId")
            End Set
        End Property

        ''' <summary>
        ''' This setter assigns m_PreviousLossIndicator directly, unlike the other setters, which go
        ''' through SetFieldValue. So the property name is not passed along for this one as it is
        ''' for the rest.
        ''' </summary>
        Public Property PreviousLossIndicator As Boolean
            Get
                Return m_PreviousLossIndicator
            End Get
            Set(value As Boolean)
                m_PreviousLossIndicator = value
            End Set
        End Property

        Public Property HasPublicAdjuster As Boolean
            Get
                Return m_HasPublicAdjuster
            End Get
            Set(value As Boolean)
                ' From here to the end of the region, every setter goes through SetFieldValue
                ' again.
                SetFieldValue(m_HasPublicAdjuster, value, "HasPublicAdjuster")
            End Set
        End Property

        Public Property IsClinicNotified As Boolean
            Get
                Return m_IsClinicNotified
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsClinicNotified, value, "IsClinicNotified")
            End Set
        End Property

        Public Property LastKnownLocation As String
            Get
                Return m_LastKnownLocation
            End Get
            Set(value As String)
                SetFieldValue(m_LastKnownLocation, value, "LastKnownLocation")
            End Set
        End Property

        Public Property ClaimAmountRequested As Decimal
            Get
                Return m_ClaimAmountRequested
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ClaimAmountRequested, value, "ClaimAmountRequested")
            End Set
        End Property

        Public Property HasRelatedTreatments As Boolean
            Get
                Return m_HasRelatedTreatments
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasRelatedTreatments, value, "HasRelatedTreatments")
            End Set
        End Property

        Public Property RelatedTreatmentDscr As String
            Get
                Return m_RelatedTreatmentDscr
            End Get
            Set(value As String)
                SetFieldValue(m_RelatedTreatmentDscr, value, "RelatedTreatmentDscr")
            End Set
        End Property

        Public Property HasOtherInsurance As Boolean
            Get
                Return m_HasOtherInsurance
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasOtherInsurance, value, "HasOtherInsurance")
            End Set
        End Property

        Public Property OtherInsuranceDscr As String
            Get
                Return m_OtherInsuranceDscr
            End Get
            Set(value As String)
                SetFieldValue(m_OtherInsuranceDscr, value, "OtherInsuranceDscr")
            End Set
        End Property

        Public Property IsVacationPlanned As Boolean
            Get
                Return m_IsVacationPlanned
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsVacationPlanned, value, "IsVacationPlanned")
            End Set
        End Property

        Public Property IsVacationCancelled As Boolean
            Get
                Return m_IsVacationCancelled
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsVacationCancelled, value, "IsVacationCancelled")
            End Set
        End Property

        Public Property IsEuthanized As Boolean
            Get
                Return m_IsEuthanized
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEuthanized, value, "IsEuthanized")
            End Set
        End Property

        Public Property IsEuthanizedVetAdvice As Boolean
            Get
                Return m_IsEuthanizedVetAdvice
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEuthanizedVetAdvice, value, "IsEuthanizedVetAdvice")
            End Set
        End Property

        Public Property HospitalAdmittanceDate As InsDateTime
            Get
                Return m_HospitalAdmittanceDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_HospitalAdmittanceDate, value, "HospitalAdmittanceDate")
            End Set
        End Property

        Public Property HospitalDischargeDate As InsDateTime
            Get
                Return m_HospitalDischargeDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_HospitalDischargeDate, value, "HospitalDischargeDate")
            End Set
        End Property

        Public Property HospitalDurationDays As Integer
            Get
                Return m_HospitalDurationDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_HospitalDurationDays, value, "HospitalDurationDays")
            End Set
        End Property

        Public Property IllnessStartDate As InsDateTime
            Get
                Return m_IllnessStartDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_IllnessStartDate, value, "IllnessStartDate")
            End Set
        End Property

        Public Property PolicyVerified As Boolean
            Get
                Return m_PolicyVerified
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PolicyVerified, value, "PolicyVerified")
            End Set
        End Property

        Public Property CorvelBusinessUnitCompanyCode As String
            Get
                Return m_CorvelBusinessUnitCompanyCode
            End Get
            Set(value As String)
                SetFieldValue(m_CorvelBusinessUnitCompanyCode, value, "CorvelBusinessUnitCompanyCode")
            End Set
        End Property

#End Region

#Region "Functions"

        ''' <summary>
        ''' Runs just before this object is written. Empty or whitespace-only strings are set to
        ''' Nothing, and empty dates are put in their Nothing state, so members marked
        ''' EmitDefaultValue:=False are left out of the message. The fields are changed on the live
        ''' object, not on a copy. Until OnSerializedMethod runs, another thread reading this object
        ''' can see Nothing where it expects an empty string. If the write throws, OnSerialized is
        ''' not called and the fields stay in that state. These assignments go straight to the
        ''' fields, not through SetFieldValue.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
            'Setting the string values to nothing if they are an empty string.  This will keep them from being serialized and will drastically reduce the size of our data packets
            If String.IsNullOrWhiteSpace(m_Num) Then m_Num = Nothing
            ' The test going out is wider than the one coming back: IsNullOrWhiteSpace here, but
            ' only Is Nothing afterwards. An empty or whitespace string becomes Nothing and then
            ' String.Empty, while a string with any visible character is never touched.
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_NAICCode) Then m_NAICCode = Nothing
            If String.IsNullOrWhiteSpace(m_MiscellaneousInformation) Then m_MiscellaneousInformation = Nothing
            ' The string lines follow the order in which the fields are declared, skipping
            ' NoteTitle and the last string member. OnSerializedMethod and OnDeserializedMethod
            ' use the same order, so comparing the three lists side by side shows a missing line
            ' quickly.
            If String.IsNullOrWhiteSpace(m_ReferenceNumber) Then m_ReferenceNumber = Nothing
            ' A Notes value of only spaces, for example three blanks, counts as blank. It is not
            ' sent, and once OnSerializedMethod runs the sender's copy holds String.Empty, so the
            ' spaces are gone on both sides.
            If String.IsNullOrWhiteSpace(m_Notes) Then m_Notes = Nothing
            If String.IsNullOrWhiteSpace(m_OfficerBadgeNumber) Then m_OfficerBadgeNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PoliceCaseNumber) Then m_PoliceCaseNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ViolationText) Then m_ViolationText = Nothing
            ' A value such as a single tab counts as whitespace and is blanked. A tab followed by
            ' a letter is sent whole, tab included.
            If String.IsNullOrWhiteSpace(m_LastKnownLocation) Then m_LastKnownLocation = Nothing
            If String.IsNullOrWhiteSpace(m_RelatedTreatmentDscr) Then m_RelatedTreatmentDscr = Nothing
            ' A new string member needs a matching line here, in OnSerializedMethod and in
            ' OnDeserializedMethod. If it is added here but not to the other two, a blank value is
            ' left out of the message and arrives as Nothing rather than String.Empty. The same
            ' holds for a new InsDateTime member and the date lists.
            If String.IsNullOrWhiteSpace(m_OtherInsuranceDscr) Then m_OtherInsuranceDscr = Nothing
            'Also setting all of the InsDateTime fields that are "empty" to nothing.  This makes them all smaller as well.
            If m_EffectiveDate.IsEmpty Then m_EffectiveDate.SetToNothing()
            ' Dates use their own empty test and Nothing state rather than string checks. Each
            ' call changes the field itself, so the same field is what OnSerializedMethod later
            ' tests with IsNothing.
            If m_ExpirationDate.IsEmpty Then m_ExpirationDate.SetToNothing()
            ' The string steps and the date steps do not depend on each other. What matters is
            ' that the serializer calls this method before it reads any member, so every field is
            ' already in its sending state when it is written.
            If m_TEffectiveDate.IsEmpty Then m_TEffectiveDate.SetToNothing()
            If m_TExpirationDate.IsEmpty Then m_TExpirationDate.SetToNothing()
            If m_LossDate.IsEmpty Then m_LossDate.SetToNothing()
            If m_ReportedDate.IsEmpty Then m_ReportedDate.SetToNothing()
            If m_ReviewDate.IsEmpty Then m_ReviewDate.SetToNothing()
            If m_HospitalAdmittanceDate.IsEmpty Then m_HospitalAdmittanceDate.SetToNothing()
            If m_HospitalDischargeDate.IsEmpty Then m_HospitalDischargeDate.SetToNothing()
            ' After this line, every listed string is either Nothing or holds a visible character,
            ' and every listed date is either non-empty or in its Nothing state. Those are the
            ' only values the write sees for these members.
            If m_IllnessStartDate.IsEmpty Then m_IllnessStartDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the write finishes and puts the sender's copy back in its usual state. Every
        ''' listed string that is Nothing comes out as String.Empty, not only the ones blanked
        ''' above. So a freshly built object whose strings were never set reads String.Empty from
        ''' the first serialization on.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
            'Setting the string values to empty.  This is the default state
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
            If m_LastKnownLocation Is Nothing Then m_LastKnownLocation = String.Empty
            If m_RelatedTreatmentDscr Is Nothing Then m_RelatedTreatmentDscr = String.Empty
            ' Once this line has run, none of the thirteen listed strings on the sender is
            ' Nothing. Each one holds String.Empty or the text it had before the write.
            If m_OtherInsuranceDscr Is Nothing Then m_OtherInsuranceDscr = String.Empty
            'Setting the datetime values that were set to nothing back to empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            ' Only dates in the Nothing state are reset. A date that was already in that state
            ' before serializing also comes back as empty.
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            If m_TEffectiveDate.IsNothing Then m_TEffectiveDate.SetToEmpty()
            If m_TExpirationDate.IsNothing Then m_TExpirationDate.SetToEmpty()
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
            If m_ReviewDate.IsNothing Then m_ReviewDate.SetToEmpty()
            If m_HospitalAdmittanceDate.IsNothing Then m_HospitalAdmittanceDate.SetToEmpty()
            If m_HospitalDischargeDate.IsNothing Then m_HospitalDischargeDate.SetToEmpty()
            ' After this line the sender's dates are back to empty or to the value they held. The
            ' message has already been written, so none of these resets reaches the receiver.
            If m_IllnessStartDate.IsNothing Then m_IllnessStartDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs on the receiving side. Blanked members are absent from the message, and the
        ''' serializer does not run constructors or field initializers. Without this step they would
        ''' stay Nothing, and code expecting String.Empty would see Nothing instead.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
            'Setting the datetime and string values to "empty" in case they were passed over as "Nothing"
            If m_Num Is Nothing Then m_Num = String.Empty
            ' The receiving tests check only Is Nothing. If another client sends an explicit empty
            ' element or a string of spaces, the member is not absent, so the field keeps that
            ' text exactly as it arrived.
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_NAICCode Is Nothing Then m_NAICCode = String.Empty
            If m_MiscellaneousInformation Is Nothing Then m_MiscellaneousInformation = String.Empty
            If m_ReferenceNumber Is Nothing Then m_ReferenceNumber = String.Empty
            If m_Notes Is Nothing Then m_Notes = String.Empty
            If m_OfficerBadgeNumber Is Nothing Then m_OfficerBadgeNumber = String.Empty
            If m_PoliceCaseNumber Is Nothing Then m_PoliceCaseNumber = String.Empty
            If m_ViolationText Is Nothing Then m_ViolationText = String.Empty
            If m_LastKnownLocation Is Nothing Then m_LastKnownLocation = String.Empty
            If m_RelatedTreatmentDscr Is Nothing Then m_RelatedTreatmentDscr = String.Empty
            ' After this line none of the thirteen listed strings is Nothing on the receiver.
            ' NoteTitle and the last string member may still be Nothing, since they have no line
            ' here.
            If m_OtherInsuranceDscr Is Nothing Then m_OtherInsuranceDscr = String.Empty
            'Setting the datetime values that came over as nothing to empty
            If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
            ' A date the sender blanked is turned back into the empty state here, so both sides
            ' end up holding the same value.
            If m_ExpirationDate.IsNothing Then m_ExpirationDate.SetToEmpty()
            ' A date that arrived with a value is not in the Nothing state, so it is left exactly
            ' as read.
            If m_TEffectiveDate.IsNothing Then m_TEffectiveDate.SetToEmpty()
            If m_TExpirationDate.IsNothing Then m_TExpirationDate.SetToEmpty()
            If m_LossDate.IsNothing Then m_LossDate.SetToEmpty()
            If m_ReportedDate.IsNothing Then m_ReportedDate.SetToEmpty()
            If m_ReviewDate.IsNothing Then m_ReviewDate.SetToEmpty()
            If m_HospitalAdmittanceDate.IsNothing Then m_HospitalAdmittanceDate.SetToEmpty()
            If m_HospitalDischargeDate.IsNothing Then m_HospitalDischargeDate.SetToEmpty()
            ' Once every line has run, both copies hold the same values for the listed strings and
            ' dates. The one change is that any whitespace-only string the sender held is now
            ' String.Empty on both sides.
            If m_IllnessStartDate.IsNothing Then m_IllnessStartDate.SetToEmpty()
        End Sub

#End Region

    End Class

End Namespace
