' Holds one response record as flat fields: an IdValue key, a claim control id and claimant
' number, a submitted and an applied set of injured-party identity values, secondary payer dates
' and type indicator, a disposition code, ten error codes, ten compliance flags and two
' InsDateTime stamps. Each field is tagged with a DataField column name and a DataMember name, and
' each public property reads its field directly and writes through the inherited SetFieldValue.
' Three serialization callbacks share the string and InsDateTime fields. Before writing, blank
' strings are set to Nothing so EmitDefaultValue drops them; after writing and after reading,
' Nothing strings become String.Empty again. Callers therefore see empty strings rather than
' Nothing once either callback has run.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization

Namespace Objects.Claims.Claimant
    ''' <summary>
    ''' The attribute arguments pair the class with the MedicareClaimResponseFile table under the
    ''' connection_company name, and give medicareclaimresponsefile_id as both the identifying
    ''' column and the only entry in the key-column array; the DataContract below fixes the contract
    ''' name explicitly, so renaming the class would not change the serialized type name.
    ''' </summary>
    <DataTable("connection_company", "MedicareClaimResponseFile", "medicareclaimresponsefile_id", {"medicareclaimresponsefile_id"})>
    <DataContract(Name:="MedicareClaimResponseFile", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <Serializable()>
    Public Class MedicareClaimResponseFile
        Inherits InsObject

        ''' <summary>
        ''' Key field; with EmitDefaultValue False it is left out of the output while it is Nothing,
        ''' and none of the three serialization callbacks touches it, so after a read that lacked
        ''' this member it stays Nothing until the property getter creates an empty IdValue.
        ''' </summary>
        <DataField("medicareclaimresponsefile_id")>
        <DataMember(Name:="MedicareClaimResponseFileId", EmitDefaultValue:=False)>
        Protected m_MedicareClaimResponseFileId As IdValue

        ''' <summary>
        ''' Integer fields have no blank state to clean up: EmitDefaultValue False leaves a value of
        ''' 0 out of the serialized form, and a missing member reads back as the Integer default of
        ''' 0, so 0 and absent look the same to a reader.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' Same Integer rule as ClaimControlId; a claimant number of 0 is not written at all, and
        ''' no callback adjusts it.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Every date in this class except PCAddedDate and LastModifiedDate is held as String, so
        ''' nothing here parses it or checks its format; the text given to the setter is stored and
        ''' written as it is, apart from whitespace-only text being blanked during serialization.
        ''' </summary>
        <DataField("file_submission_date")>
        <DataMember(Name:="FileSubmissionDate", EmitDefaultValue:=False)>
        Protected m_FileSubmissionDate As String

        <DataField("document_control_number")>
        <DataMember(Name:="DocumentControlNumber", EmitDefaultValue:=False)>
        Protected m_DocumentControlNumber As String

        <DataField("action_type")>
        <DataMember(Name:="ActionType", EmitDefaultValue:=False)>
        Protected m_ActionType As String

        ''' <summary>
        ''' The Submitted group that starts here and the Applied group further down are separate
        ''' fields with no code linking them; nothing in this class copies one set into the other or
        ''' compares them.
        ''' </summary>
        <DataField("submitted_injured_party_hicn")>
        <DataMember(Name:="SubmittedInjuredPartyHICN", EmitDefaultValue:=False)>
        Protected m_SubmittedInjuredPartyHICN As String

        <DataField("submitted_injured_party_ssn")>
        <DataMember(Name:="SubmittedInjuredPartySSN", EmitDefaultValue:=False)>
        Protected m_SubmittedInjuredPartySSN As String

        ''' <summary>
        ''' The DataMember name spells lastName with a lowercase l while the property is
        ''' SubmittedInjuredPartyLastName; data contract member names are matched case-sensitively,
        ''' so the lowercase spelling is what appears on the wire and changing it changes the
        ''' serialized name.
        ''' </summary>
        <DataField("submitted_injured_party_last_name")>
        <DataMember(Name:="SubmittedInjuredPartylastName", EmitDefaultValue:=False)>
        Protected m_SubmittedInjuredPartylastName As String

        <DataField("submitted_injured_party_first_name")>
        <DataMember(Name:="SubmittedInjuredPartyFirstName", EmitDefaultValue:=False)>
        Protected m_SubmittedInjuredPartyFirstName As String

        <DataField("submitted_injured_party_middle_initial")>
        <DataMember(Name:="SubmittedInjuredPartyMiddleInitial", EmitDefaultValue:=False)>
        Protected m_SubmittedInjuredPartyMiddleInitial As String

        <DataField("submitted_injured_party_gender")>
        <DataMember(Name:="SubmittedInjuredPartyGender", EmitDefaultValue:=False)>
        Protected m_SubmittedInjuredPartyGender As String

        <DataField("submitted_injured_party_birth_date")>
        <DataMember(Name:="SubmittedInjuredPartyBirthDate", EmitDefaultValue:=False)>
        Protected m_SubmittedInjuredPartyBirthDate As String

        ''' <summary>
        ''' Stored as plain text like the identity fields above, with the same whitespace-to-Nothing
        ''' handling on write and no other formatting.
        ''' </summary>
        <DataField("federal_tax_identification_number")>
        <DataMember(Name:="FederalTaxIdentificationNumber", EmitDefaultValue:=False)>
        Protected m_FederalTaxIdentificationNumber As String

        <DataField("office_code_site_id")>
        <DataMember(Name:="OfficeCodeSiteId", EmitDefaultValue:=False)>
        Protected m_OfficeCodeSiteId As String

        ''' <summary>
        ''' The Applied group mirrors the Submitted group except that it has no SSN field, so only
        ''' the submitted SSN is kept on this record.
        ''' </summary>
        <DataField("applied_injured_party_hicn")>
        <DataMember(Name:="AppliedInjuredPartyHICN", EmitDefaultValue:=False)>
        Protected m_AppliedInjuredPartyHICN As String

        <DataField("applied_injured_party_last_name")>
        <DataMember(Name:="AppliedInjuredPartyLastName", EmitDefaultValue:=False)>
        Protected m_AppliedInjuredPartyLastName As String

        <DataField("applied_injured_party_first_name")>
        <DataMember(Name:="AppliedInjuredPartyFirstName", EmitDefaultValue:=False)>
        Protected m_AppliedInjuredPartyFirstName As String

        <DataField("applied_injured_party_middle_initial")>
        <DataMember(Name:="AppliedInjuredPartyMiddleInitial", EmitDefaultValue:=False)>
        Protected m_AppliedInjuredPartyMiddleInitial As String

        <DataField("applied_injured_party_gender")>
        <DataMember(Name:="AppliedInjuredPartyGender", EmitDefaultValue:=False)>
        Protected m_AppliedInjuredPartyGender As String

        <DataField("applied_injured_party_birth_date")>
        <DataMember(Name:="AppliedInjuredPartyBirthDate", EmitDefaultValue:=False)>
        Protected m_AppliedInjuredPartyBirthDate As String

        ''' <summary>
        ''' Only the field name carries the trailing t; the column, the DataMember name and the
        ''' property are all MedicareSecondaryPayerEffectiveDate, so renaming the field means
        ''' editing the property and the three callbacks but leaves the wire and column names as
        ''' they are.
        ''' </summary>
        <DataField("medicare_secondary_payer_effective_date")>
        <DataMember(Name:="MedicareSecondaryPayerEffectiveDate", EmitDefaultValue:=False)>
        Protected m_MedicareSecondaryPayerEffectiveDatet As String

        <DataField("medicare_secondary_payer_termination_date")>
        <DataMember(Name:="MedicareSecondaryPayerTerminationDate", EmitDefaultValue:=False)>
        Protected m_MedicareSecondaryPayerTerminationDate As String

        ''' <summary>
        ''' Like the dates around it this indicator is a free String with no fixed set of allowed
        ''' values enforced in this class.
        ''' </summary>
        <DataField("medicare_secondary_payer_type_indicator")>
        <DataMember(Name:="MedicareSecondaryPayerTypeIndicator", EmitDefaultValue:=False)>
        Protected m_MedicareSecondaryPayerTypeIndicator As String

        <DataField("disposition_code")>
        <DataMember(Name:="DispositionCode", EmitDefaultValue:=False)>
        Protected m_DispositionCode As String

        ''' <summary>
        ''' ErrorCode1 through ErrorCode10 are ten fixed slots, each with its own column and member,
        ''' not a collection; a code's position is known only by the slot it sits in, and an
        ''' eleventh slot would need a new field, property and one line in each of the three
        ''' serialization callbacks.
        ''' </summary>
        <DataField("error_code1")>
        <DataMember(Name:="ErrorCode1", EmitDefaultValue:=False)>
        Protected m_ErrorCode1 As String

        <DataField("error_code2")>
        <DataMember(Name:="ErrorCode2", EmitDefaultValue:=False)>
        Protected m_ErrorCode2 As String

        <DataField("error_code3")>
        <DataMember(Name:="ErrorCode3", EmitDefaultValue:=False)>
        Protected m_ErrorCode3 As String

        <DataField("error_code4")>
        <DataMember(Name:="ErrorCode4", EmitDefaultValue:=False)>
        Protected m_ErrorCode4 As String

        <DataField("error_code5")>
        <DataMember(Name:="ErrorCode5", EmitDefaultValue:=False)>
        Protected m_ErrorCode5 As String

        <DataField("error_code6")>
        <DataMember(Name:="ErrorCode6", EmitDefaultValue:=False)>
        Protected m_ErrorCode6 As String

        <DataField("error_code7")>
        <DataMember(Name:="ErrorCode7", EmitDefaultValue:=False)>
        Protected m_ErrorCode7 As String

        <DataField("error_code8")>
        <DataMember(Name:="ErrorCode8", EmitDefaultValue:=False)>
        Protected m_ErrorCode8 As String

        <DataField("error_code9")>
        <DataMember(Name:="ErrorCode9", EmitDefaultValue:=False)>
        Protected m_ErrorCode9 As String

        <DataField("error_code10")>
        <DataMember(Name:="ErrorCode10", EmitDefaultValue:=False)>
        Protected m_ErrorCode10 As String

        ''' <summary>
        ''' ComplianceFlag1 through ComplianceFlag10 follow the same fixed ten-slot layout as the
        ''' error codes, stored as strings rather than Booleans, so any flag text is kept exactly as
        ''' set.
        ''' </summary>
        <DataField("compliance_flag1")>
        <DataMember(Name:="ComplianceFlag1", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag1 As String

        <DataField("compliance_flag2")>
        <DataMember(Name:="ComplianceFlag2", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag2 As String

        <DataField("compliance_flag3")>
        <DataMember(Name:="ComplianceFlag3", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag3 As String

        <DataField("compliance_flag4")>
        <DataMember(Name:="ComplianceFlag4", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag4 As String

        <DataField("compliance_flag5")>
        <DataMember(Name:="ComplianceFlag5", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag5 As String

        <DataField("compliance_flag6")>
        <DataMember(Name:="ComplianceFlag6", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag6 As String

        <DataField("compliance_flag7")>
        <DataMember(Name:="ComplianceFlag7", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag7 As String

        <DataField("compliance_flag8")>
        <DataMember(Name:="ComplianceFlag8", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag8 As String

        <DataField("compliance_flag9")>
        <DataMember(Name:="ComplianceFlag9", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag9 As String

        <DataField("compliance_flag10")>
        <DataMember(Name:="ComplianceFlag10", EmitDefaultValue:=False)>
        Protected m_ComplianceFlag10 As String

        ''' <summary>
        ''' The two InsDateTime stamps are the only non-String, non-Integer values besides the key;
        ''' no code in this class assigns them on its own, so they change only through their setters
        ''' and the serialization callbacks.
        ''' </summary>
        <DataField("pcadded_date")>
        <DataMember(Name:="PCAddedDate", EmitDefaultValue:=False)>
        Protected m_PCAddedDate As InsDateTime

        <DataField("last_modified_date")>
        <DataMember(Name:="LastModifiedDate", EmitDefaultValue:=False)>
        Protected m_LastModifiedDate As InsDateTime

#Region "Constructors"

        ''' <summary>
        ''' The fields have no initializers in this class, so the Nothing-to-empty steps in the
        ''' serialization callbacks are the only place this class itself fills the string fields.
        ''' </summary>
        Public Sub New()
            ' Delegates all base setup to the InsObject constructor.
            MyBase.New()
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' The only property whose getter supplies a default; all other getters return whatever
        ''' their field currently holds.
        ''' </summary>
        Public Property MedicareClaimResponseFileId() As IdValue
            Get
                ' A new IdValue is assigned straight to the field, not through SetFieldValue, so
                ' the first read of an unset key creates the object without going through the
                ' setter path.
                If m_MedicareClaimResponseFileId Is Nothing Then m_MedicareClaimResponseFileId = New IdValue
                Return m_MedicareClaimResponseFileId
            End Get
            Set(ByVal value As IdValue)
                ' If the stored value ends up Nothing, the next read replaces it with a fresh
                ' IdValue, so the object read back is not necessarily the one assigned.
                SetFieldValue(Of IdValue)(m_MedicareClaimResponseFileId, value, "MedicareClaimResponseFileId", True)
            End Set
        End Property

        Public Property ClaimControlId() As Integer
            Get
                ' Returned as stored; an id that was never set or not present in serialized input
                ' reads as 0.
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' Every setter in this class hands SetFieldValue the field, the new value, the
                ' property name as a string and True, instead of assigning the field itself, so
                ' whatever that inherited method does applies uniformly to all members.
                SetFieldValue(Of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                ' The string passed is the property name, matching the pattern used by every other
                ' setter here.
                SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property FileSubmissionDate() As String
            Get
                ' Can return Nothing on an instance whose field has not yet been filled by a
                ' callback, and String.Empty after a serialization round trip; callers that test
                ' for "no value" should allow for both.
                Return m_FileSubmissionDate
            End Get
            Set(ByVal value As String)
                ' The text is stored unchanged; a value such as three spaces stays in memory until
                ' serialization blanks it.
                SetFieldValue(Of String)(m_FileSubmissionDate, value, "FileSubmissionDate", True)
            End Set
        End Property

        Public Property DocumentControlNumber() As String
            Get
                Return m_DocumentControlNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_DocumentControlNumber, value, "DocumentControlNumber", True)
            End Set
        End Property

        Public Property ActionType() As String
            Get
                Return m_ActionType
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ActionType, value, "ActionType", True)
            End Set
        End Property

        Public Property SubmittedInjuredPartyHICN() As String
            Get
                Return m_SubmittedInjuredPartyHICN
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubmittedInjuredPartyHICN, value, "SubmittedInjuredPartyHICN", True)
            End Set
        End Property

        Public Property SubmittedInjuredPartySSN() As String
            Get
                Return m_SubmittedInjuredPartySSN
            End Get
            Set(ByVal value As String)
                ' Stored and serialized as given; no masking or reformatting is applied in this
                ' class.
                SetFieldValue(Of String)(m_SubmittedInjuredPartySSN, value, "SubmittedInjuredPartySSN", True)
            End Set
        End Property

        Public Property SubmittedInjuredPartyLastName() As String
            Get
                ' Reads the field spelled m_SubmittedInjuredPartylastName, lowercase l.
                Return m_SubmittedInjuredPartylastName
            End Get
            Set(ByVal value As String)
                ' The name string passed here is the property spelling with a capital L, not the
                ' lowercase DataMember spelling, so the name given to SetFieldValue and the
                ' serialized member name differ in case.
                SetFieldValue(Of String)(m_SubmittedInjuredPartylastName, value, "SubmittedInjuredPartyLastName", True)
            End Set
        End Property

        Public Property SubmittedInjuredPartyFirstName() As String
            Get
                Return m_SubmittedInjuredPartyFirstName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubmittedInjuredPartyFirstName, value, "SubmittedInjuredPartyFirstName", True)
            End Set
        End Property

        Public Property SubmittedInjuredPartyMiddleInitial() As String
            Get
                Return m_SubmittedInjuredPartyMiddleInitial
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubmittedInjuredPartyMiddleInitial, value, "SubmittedInjuredPartyMiddleInitial", True)
            End Set
        End Property

        Public Property SubmittedInjuredPartyGender() As String
            Get
                Return m_SubmittedInjuredPartyGender
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_SubmittedInjuredPartyGender, value, "SubmittedInjuredPartyGender", True)
            End Set
        End Property

        Public Property SubmittedInjuredPartyBirthDate() As String
            Get
                Return m_SubmittedInjuredPartyBirthDate
            End Get
            Set(ByVal value As String)
                ' Birth date text is kept as a String with no date conversion, like the other
                ' String dates in this class.
                SetFieldValue(Of String)(m_SubmittedInjuredPartyBirthDate, value, "SubmittedInjuredPartyBirthDate", True)
            End Set
        End Property

        Public Property FederalTaxIdentificationNumber() As String
            Get
                Return m_FederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_FederalTaxIdentificationNumber, value, "FederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property OfficeCodeSiteId() As String
            Get
                Return m_OfficeCodeSiteId
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_OfficeCodeSiteId, value, "OfficeCodeSiteId", True)
            End Set
        End Property

        Public Property AppliedInjuredPartyHICN() As String
            Get
                Return m_AppliedInjuredPartyHICN
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AppliedInjuredPartyHICN, value, "AppliedInjuredPartyHICN", True)
            End Set
        End Property

        Public Property AppliedInjuredPartyLastName() As String
            Get
                Return m_AppliedInjuredPartyLastName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AppliedInjuredPartyLastName, value, "AppliedInjuredPartyLastName", True)
            End Set
        End Property

        Public Property AppliedInjuredPartyFirstName() As String
            Get
                Return m_AppliedInjuredPartyFirstName
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AppliedInjuredPartyFirstName, value, "AppliedInjuredPartyFirstName", True)
            End Set
        End Property

        Public Property AppliedInjuredPartyMiddleInitial() As String
            Get
                Return m_AppliedInjuredPartyMiddleInitial
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AppliedInjuredPartyMiddleInitial, value, "AppliedInjuredPartyMiddleInitial", True)
            End Set
        End Property

        Public Property AppliedInjuredPartyGender() As String
            Get
                Return m_AppliedInjuredPartyGender
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AppliedInjuredPartyGender, value, "AppliedInjuredPartyGender", True)
            End Set
        End Property

        Public Property AppliedInjuredPartyBirthDate() As String
            Get
                Return m_AppliedInjuredPartyBirthDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_AppliedInjuredPartyBirthDate, value, "AppliedInjuredPartyBirthDate", True)
            End Set
        End Property

        Public Property MedicareSecondaryPayerEffectiveDate() As String
            Get
                ' Backed by the field whose name ends in Datet; the property and its serialized
                ' member use the plain spelling.
                Return m_MedicareSecondaryPayerEffectiveDatet
            End Get
            Set(ByVal value As String)
                ' The setter writes the Datet field but passes the plain property name, so the
                ' name string and field name do not match letter for letter.
                SetFieldValue(Of String)(m_MedicareSecondaryPayerEffectiveDatet, value, "MedicareSecondaryPayerEffectiveDate", True)
            End Set
        End Property

        Public Property MedicareSecondaryPayerTerminationDate() As String
            Get
                Return m_MedicareSecondaryPayerTerminationDate
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_MedicareSecondaryPayerTerminationDate, value, "MedicareSecondaryPayerTerminationDate", True)
            End Set
        End Property

        Public Property MedicareSecondaryPayerTypeIndicator() As String
            Get
                Return m_MedicareSecondaryPayerTypeIndicator
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_MedicareSecondaryPayerTypeIndicator, value, "MedicareSecondaryPayerTypeIndicator", True)
            End Set
        End Property

        Public Property DispositionCode() As String
            Get
                Return m_DispositionCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_DispositionCode, value, "DispositionCode", True)
            End Set
        End Property

        Public Property ErrorCode1() As String
            Get
                ' Each error-code getter returns its own slot only; reading ErrorCode1 says
                ' nothing about whether later slots are filled, so a caller scanning for codes has
                ' to check all ten.
                Return m_ErrorCode1
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode1, value, "ErrorCode1", True)
            End Set
        End Property

        Public Property ErrorCode2() As String
            Get
                Return m_ErrorCode2
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode2, value, "ErrorCode2", True)
            End Set
        End Property

        Public Property ErrorCode3() As String
            Get
                Return m_ErrorCode3
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode3, value, "ErrorCode3", True)
            End Set
        End Property

        Public Property ErrorCode4() As String
            Get
                Return m_ErrorCode4
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode4, value, "ErrorCode4", True)
            End Set
        End Property

        Public Property ErrorCode5() As String
            Get
                Return m_ErrorCode5
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode5, value, "ErrorCode5", True)
            End Set
        End Property

        Public Property ErrorCode6() As String
            Get
                Return m_ErrorCode6
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode6, value, "ErrorCode6", True)
            End Set
        End Property

        Public Property ErrorCode7() As String
            Get
                Return m_ErrorCode7
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode7, value, "ErrorCode7", True)
            End Set
        End Property

        Public Property ErrorCode8() As String
            Get
                Return m_ErrorCode8
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode8, value, "ErrorCode8", True)
            End Set
        End Property

        Public Property ErrorCode9() As String
            Get
                Return m_ErrorCode9
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ErrorCode9, value, "ErrorCode9", True)
            End Set
        End Property

        Public Property ErrorCode10() As String
            Get
                Return m_ErrorCode10
            End Get
            Set(ByVal value As String)
                ' Last of the ten error-code setters; each slot is set independently, so clearing
                ' one leaves the others as they were.
                SetFieldValue(Of String)(m_ErrorCode10, value, "ErrorCode10", True)
            End Set
        End Property

        Public Property ComplianceFlag1() As String
            Get
                ' Flag getters return the raw stored string; nothing here converts a flag to a
                ' Boolean or checks its contents.
                Return m_ComplianceFlag1
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag1, value, "ComplianceFlag1", True)
            End Set
        End Property

        Public Property ComplianceFlag2() As String
            Get
                Return m_ComplianceFlag2
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag2, value, "ComplianceFlag2", True)
            End Set
        End Property

        Public Property ComplianceFlag3() As String
            Get
                Return m_ComplianceFlag3
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag3, value, "ComplianceFlag3", True)
            End Set
        End Property

        Public Property ComplianceFlag4() As String
            Get
                Return m_ComplianceFlag4
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag4, value, "ComplianceFlag4", True)
            End Set
        End Property

        Public Property ComplianceFlag5() As String
            Get
                Return m_ComplianceFlag5
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag5, value, "ComplianceFlag5", True)
            End Set
        End Property

        Public Property ComplianceFlag6() As String
            Get
                Return m_ComplianceFlag6
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag6, value, "ComplianceFlag6", True)
            End Set
        End Property

        Public Property ComplianceFlag7() As String
            Get
                Return m_ComplianceFlag7
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag7, value, "ComplianceFlag7", True)
            End Set
        End Property

        Public Property ComplianceFlag8() As String
            Get
                Return m_ComplianceFlag8
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag8, value, "ComplianceFlag8", True)
            End Set
        End Property

        Public Property ComplianceFlag9() As String
            Get
                Return m_ComplianceFlag9
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ComplianceFlag9, value, "ComplianceFlag9", True)
            End Set
        End Property

        Public Property ComplianceFlag10() As String
            Get
                Return m_ComplianceFlag10
            End Get
            Set(ByVal value As String)
                ' Last of the ten compliance-flag setters, following the same independent-slot
                ' rule as the error codes.
                SetFieldValue(Of String)(m_ComplianceFlag10, value, "ComplianceFlag10", True)
            End Set
        End Property

        Public Property PCAddedDate() As InsDateTime
            Get
                ' Returns the field as stored; unlike MedicareClaimResponseFileId no default
                ' object is created here.
                Return m_PCAddedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Stored as given; no code in this class fills this date on insert or save.
                SetFieldValue(Of InsDateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        Public Property LastModifiedDate() As InsDateTime
            Get
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Like PCAddedDate, this value changes only through this setter and the
                ' serialization callbacks.
                SetFieldValue(Of InsDateTime)(m_LastModifiedDate, value, "LastModifiedDate", True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Runs just before the serializer writes this object. Each string that is Nothing, empty
        ''' or whitespace-only is set to Nothing so EmitDefaultValue False omits that member
        ''' entirely. The change is made on the live object, which is why OnSerializedMethod must
        ''' undo it afterwards; a new string field needs a line here and in both callbacks below or
        ''' it will be written as blank text.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' For example, a FileSubmissionDate of three spaces becomes Nothing here and is not
            ' written; a real value such as any non-blank text is left untouched and written
            ' normally.
            If String.IsNullOrWhiteSpace(m_FileSubmissionDate) Then m_FileSubmissionDate = Nothing
            If String.IsNullOrWhiteSpace(m_DocumentControlNumber) Then m_DocumentControlNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ActionType) Then m_ActionType = Nothing
            If String.IsNullOrWhiteSpace(m_SubmittedInjuredPartyHICN) Then m_SubmittedInjuredPartyHICN = Nothing
            If String.IsNullOrWhiteSpace(m_SubmittedInjuredPartySSN) Then m_SubmittedInjuredPartySSN = Nothing
            If String.IsNullOrWhiteSpace(m_SubmittedInjuredPartylastName) Then m_SubmittedInjuredPartylastName = Nothing
            If String.IsNullOrWhiteSpace(m_SubmittedInjuredPartyFirstName) Then m_SubmittedInjuredPartyFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_SubmittedInjuredPartyMiddleInitial) Then m_SubmittedInjuredPartyMiddleInitial = Nothing
            If String.IsNullOrWhiteSpace(m_SubmittedInjuredPartyGender) Then m_SubmittedInjuredPartyGender = Nothing
            If String.IsNullOrWhiteSpace(m_SubmittedInjuredPartyBirthDate) Then m_SubmittedInjuredPartyBirthDate = Nothing
            If String.IsNullOrWhiteSpace(m_FederalTaxIdentificationNumber) Then m_FederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_OfficeCodeSiteId) Then m_OfficeCodeSiteId = Nothing
            If String.IsNullOrWhiteSpace(m_AppliedInjuredPartyHICN) Then m_AppliedInjuredPartyHICN = Nothing
            If String.IsNullOrWhiteSpace(m_AppliedInjuredPartyLastName) Then m_AppliedInjuredPartyLastName = Nothing
            If String.IsNullOrWhiteSpace(m_AppliedInjuredPartyFirstName) Then m_AppliedInjuredPartyFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_AppliedInjuredPartyMiddleInitial) Then m_AppliedInjuredPartyMiddleInitial = Nothing
            If String.IsNullOrWhiteSpace(m_AppliedInjuredPartyGender) Then m_AppliedInjuredPartyGender = Nothing
            If String.IsNullOrWhiteSpace(m_AppliedInjuredPartyBirthDate) Then m_AppliedInjuredPartyBirthDate = Nothing
            If String.IsNullOrWhiteSpace(m_MedicareSecondaryPayerEffectiveDatet) Then m_MedicareSecondaryPayerEffectiveDatet = Nothing
            If String.IsNullOrWhiteSpace(m_MedicareSecondaryPayerTerminationDate) Then m_MedicareSecondaryPayerTerminationDate = Nothing
            If String.IsNullOrWhiteSpace(m_MedicareSecondaryPayerTypeIndicator) Then m_MedicareSecondaryPayerTypeIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_DispositionCode) Then m_DispositionCode = Nothing
            ' The ten error codes are blanked one by one in slot order, matching the field
            ' declarations so each list can be checked against the others.
            If String.IsNullOrWhiteSpace(m_ErrorCode1) Then m_ErrorCode1 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode2) Then m_ErrorCode2 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode3) Then m_ErrorCode3 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode4) Then m_ErrorCode4 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode5) Then m_ErrorCode5 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode6) Then m_ErrorCode6 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode7) Then m_ErrorCode7 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode8) Then m_ErrorCode8 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode9) Then m_ErrorCode9 = Nothing
            If String.IsNullOrWhiteSpace(m_ErrorCode10) Then m_ErrorCode10 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag1) Then m_ComplianceFlag1 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag2) Then m_ComplianceFlag2 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag3) Then m_ComplianceFlag3 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag4) Then m_ComplianceFlag4 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag5) Then m_ComplianceFlag5 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag6) Then m_ComplianceFlag6 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag7) Then m_ComplianceFlag7 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag8) Then m_ComplianceFlag8 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag9) Then m_ComplianceFlag9 = Nothing
            If String.IsNullOrWhiteSpace(m_ComplianceFlag10) Then m_ComplianceFlag10 = Nothing

            ' The InsDateTime stamps get the same pre-write treatment through their own methods:
            ' SetToNothing is called when IsEmpty reports true.
            If m_PCAddedDate.IsEmpty() Then m_PCAddedDate.SetToNothing()
            If m_LastModifiedDate.IsEmpty() Then m_LastModifiedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and restores this same in-memory object: every string left Nothing
        ''' becomes String.Empty. Whitespace is not put back, so a DocumentControlNumber of three
        ''' spaces before serialization reads as an empty string afterwards, and a field that was
        ''' Nothing before serialization also reads as String.Empty; serializing an object thus
        ''' changes its string contents in memory.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Checks only for Nothing; non-blank values were never changed by OnSerializingMethod
            ' and pass through as they are.
            If m_FileSubmissionDate Is Nothing Then m_FileSubmissionDate = String.Empty
            If m_DocumentControlNumber Is Nothing Then m_DocumentControlNumber = String.Empty
            If m_ActionType Is Nothing Then m_ActionType = String.Empty
            If m_SubmittedInjuredPartyHICN Is Nothing Then m_SubmittedInjuredPartyHICN = String.Empty
            If m_SubmittedInjuredPartySSN Is Nothing Then m_SubmittedInjuredPartySSN = String.Empty
            If m_SubmittedInjuredPartylastName Is Nothing Then m_SubmittedInjuredPartylastName = String.Empty
            If m_SubmittedInjuredPartyFirstName Is Nothing Then m_SubmittedInjuredPartyFirstName = String.Empty
            If m_SubmittedInjuredPartyMiddleInitial Is Nothing Then m_SubmittedInjuredPartyMiddleInitial = String.Empty
            If m_SubmittedInjuredPartyGender Is Nothing Then m_SubmittedInjuredPartyGender = String.Empty
            If m_SubmittedInjuredPartyBirthDate Is Nothing Then m_SubmittedInjuredPartyBirthDate = String.Empty
            If m_FederalTaxIdentificationNumber Is Nothing Then m_FederalTaxIdentificationNumber = String.Empty
            If m_OfficeCodeSiteId Is Nothing Then m_OfficeCodeSiteId = String.Empty
            If m_AppliedInjuredPartyHICN Is Nothing Then m_AppliedInjuredPartyHICN = String.Empty
            If m_AppliedInjuredPartyLastName Is Nothing Then m_AppliedInjuredPartyLastName = String.Empty
            If m_AppliedInjuredPartyFirstName Is Nothing Then m_AppliedInjuredPartyFirstName = String.Empty
            If m_AppliedInjuredPartyMiddleInitial Is Nothing Then m_AppliedInjuredPartyMiddleInitial = String.Empty
            If m_AppliedInjuredPartyGender Is Nothing Then m_AppliedInjuredPartyGender = String.Empty
            If m_AppliedInjuredPartyBirthDate Is Nothing Then m_AppliedInjuredPartyBirthDate = String.Empty
            If m_MedicareSecondaryPayerEffectiveDatet Is Nothing Then m_MedicareSecondaryPayerEffectiveDatet = String.Empty
            If m_MedicareSecondaryPayerTerminationDate Is Nothing Then m_MedicareSecondaryPayerTerminationDate = String.Empty
            If m_MedicareSecondaryPayerTypeIndicator Is Nothing Then m_MedicareSecondaryPayerTypeIndicator = String.Empty
            If m_DispositionCode Is Nothing Then m_DispositionCode = String.Empty
            ' The error-code slots are restored in the same order as they were blanked.
            If m_ErrorCode1 Is Nothing Then m_ErrorCode1 = String.Empty
            If m_ErrorCode2 Is Nothing Then m_ErrorCode2 = String.Empty
            If m_ErrorCode3 Is Nothing Then m_ErrorCode3 = String.Empty
            If m_ErrorCode4 Is Nothing Then m_ErrorCode4 = String.Empty
            If m_ErrorCode5 Is Nothing Then m_ErrorCode5 = String.Empty
            If m_ErrorCode6 Is Nothing Then m_ErrorCode6 = String.Empty
            If m_ErrorCode7 Is Nothing Then m_ErrorCode7 = String.Empty
            If m_ErrorCode8 Is Nothing Then m_ErrorCode8 = String.Empty
            If m_ErrorCode9 Is Nothing Then m_ErrorCode9 = String.Empty
            If m_ErrorCode10 Is Nothing Then m_ErrorCode10 = String.Empty
            If m_ComplianceFlag1 Is Nothing Then m_ComplianceFlag1 = String.Empty
            If m_ComplianceFlag2 Is Nothing Then m_ComplianceFlag2 = String.Empty
            If m_ComplianceFlag3 Is Nothing Then m_ComplianceFlag3 = String.Empty
            If m_ComplianceFlag4 Is Nothing Then m_ComplianceFlag4 = String.Empty
            If m_ComplianceFlag5 Is Nothing Then m_ComplianceFlag5 = String.Empty
            If m_ComplianceFlag6 Is Nothing Then m_ComplianceFlag6 = String.Empty
            If m_ComplianceFlag7 Is Nothing Then m_ComplianceFlag7 = String.Empty
            If m_ComplianceFlag8 Is Nothing Then m_ComplianceFlag8 = String.Empty
            If m_ComplianceFlag9 Is Nothing Then m_ComplianceFlag9 = String.Empty
            If m_ComplianceFlag10 Is Nothing Then m_ComplianceFlag10 = String.Empty

            ' Mirror of the InsDateTime step in OnSerializingMethod: SetToEmpty is called when
            ' IsNothing reports true, returning the stamps to the state callers saw before
            ' writing.
            If m_PCAddedDate.IsNothing() Then m_PCAddedDate.SetToEmpty()
            If m_LastModifiedDate.IsNothing() Then m_LastModifiedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after the serializer has filled the fields of a newly read object. Members missing
        ''' from the input, which include every blank string this class wrote, stay Nothing after
        ''' reading and are set to String.Empty here, so a blank or absent string arrives as an
        ''' empty string on the receiving side. The Integer fields and the IdValue key are not
        ''' handled; a missing ClaimControlId reads as 0 and a missing key stays Nothing until its
        ''' getter runs.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Same Nothing-to-empty list as OnSerializedMethod; the two must be kept identical so
            ' that a written object and a read one end up with the same empty-string convention.
            If m_FileSubmissionDate Is Nothing Then m_FileSubmissionDate = String.Empty
            If m_DocumentControlNumber Is Nothing Then m_DocumentControlNumber = String.Empty
            If m_ActionType Is Nothing Then m_ActionType = String.Empty
            If m_SubmittedInjuredPartyHICN Is Nothing Then m_SubmittedInjuredPartyHICN = String.Empty
            If m_SubmittedInjuredPartySSN Is Nothing Then m_SubmittedInjuredPartySSN = String.Empty
            If m_SubmittedInjuredPartylastName Is Nothing Then m_SubmittedInjuredPartylastName = String.Empty
            If m_SubmittedInjuredPartyFirstName Is Nothing Then m_SubmittedInjuredPartyFirstName = String.Empty
            If m_SubmittedInjuredPartyMiddleInitial Is Nothing Then m_SubmittedInjuredPartyMiddleInitial = String.Empty
            If m_SubmittedInjuredPartyGender Is Nothing Then m_SubmittedInjuredPartyGender = String.Empty
            If m_SubmittedInjuredPartyBirthDate Is Nothing Then m_SubmittedInjuredPartyBirthDate = String.Empty
            If m_FederalTaxIdentificationNumber Is Nothing Then m_FederalTaxIdentificationNumber = String.Empty
            If m_OfficeCodeSiteId Is Nothing Then m_OfficeCodeSiteId = String.Empty
            If m_AppliedInjuredPartyHICN Is Nothing Then m_AppliedInjuredPartyHICN = String.Empty
            If m_AppliedInjuredPartyLastName Is Nothing Then m_AppliedInjuredPartyLastName = String.Empty
            If m_AppliedInjuredPartyFirstName Is Nothing Then m_AppliedInjuredPartyFirstName = String.Empty
            If m_AppliedInjuredPartyMiddleInitial Is Nothing Then m_AppliedInjuredPartyMiddleInitial = String.Empty
            If m_AppliedInjuredPartyGender Is Nothing Then m_AppliedInjuredPartyGender = String.Empty
            If m_AppliedInjuredPartyBirthDate Is Nothing Then m_AppliedInjuredPartyBirthDate = String.Empty
            If m_MedicareSecondaryPayerEffectiveDatet Is Nothing Then m_MedicareSecondaryPayerEffectiveDatet = String.Empty
            If m_MedicareSecondaryPayerTerminationDate Is Nothing Then m_MedicareSecondaryPayerTerminationDate = String.Empty
            If m_MedicareSecondaryPayerTypeIndicator Is Nothing Then m_MedicareSecondaryPayerTypeIndicator = String.Empty
            If m_DispositionCode Is Nothing Then m_DispositionCode = String.Empty
            ' Error-code slots absent from the input become empty strings here, so after reading
            ' all ten slots hold a string even when the sender set none.
            If m_ErrorCode1 Is Nothing Then m_ErrorCode1 = String.Empty
            If m_ErrorCode2 Is Nothing Then m_ErrorCode2 = String.Empty
            If m_ErrorCode3 Is Nothing Then m_ErrorCode3 = String.Empty
            If m_ErrorCode4 Is Nothing Then m_ErrorCode4 = String.Empty
            If m_ErrorCode5 Is Nothing Then m_ErrorCode5 = String.Empty
            If m_ErrorCode6 Is Nothing Then m_ErrorCode6 = String.Empty
            If m_ErrorCode7 Is Nothing Then m_ErrorCode7 = String.Empty
            If m_ErrorCode8 Is Nothing Then m_ErrorCode8 = String.Empty
            If m_ErrorCode9 Is Nothing Then m_ErrorCode9 = String.Empty
            If m_ErrorCode10 Is Nothing Then m_ErrorCode10 = String.Empty
            ' Compliance flags absent from the input become empty strings in the same way as the
            ' error codes.
            If m_ComplianceFlag1 Is Nothing Then m_ComplianceFlag1 = String.Empty
            If m_ComplianceFlag2 Is Nothing Then m_ComplianceFlag2 = String.Empty
            If m_ComplianceFlag3 Is Nothing Then m_ComplianceFlag3 = String.Empty
            If m_ComplianceFlag4 Is Nothing Then m_ComplianceFlag4 = String.Empty
            If m_ComplianceFlag5 Is Nothing Then m_ComplianceFlag5 = String.Empty
            If m_ComplianceFlag6 Is Nothing Then m_ComplianceFlag6 = String.Empty
            If m_ComplianceFlag7 Is Nothing Then m_ComplianceFlag7 = String.Empty
            If m_ComplianceFlag8 Is Nothing Then m_ComplianceFlag8 = String.Empty
            If m_ComplianceFlag9 Is Nothing Then m_ComplianceFlag9 = String.Empty
            If m_ComplianceFlag10 Is Nothing Then m_ComplianceFlag10 = String.Empty

            ' Same InsDateTime step as after writing: a stamp missing from the input, and so left
            ' in its nothing state, has SetToEmpty called so readers of the property see the empty
            ' form.
            If m_PCAddedDate.IsNothing() Then m_PCAddedDate.SetToEmpty()
            If m_LastModifiedDate.IsNothing() Then m_LastModifiedDate.SetToEmpty()
        End Sub
#End Region

    End Class

End Namespace
