Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims.Claimant
    ''' <summary>
    ''' One stored and serialized record for a single claim report. The DataTable attribute ties the
    ''' class to table MedicareClaimFile, with medicareclaimfile_id as its only key column. The
    ''' DataContract name and namespace fix its identity on the wire, so renaming the class or its
    ''' VB namespace does not change what readers expect. Changing those two strings does. Each
    ''' field carries two separate names. The DataField text names the column, and the DataMember
    ''' Name is the serialized name. The m_ field name and the property name enter neither. Almost
    ''' everything is held as text, including dates, amounts and indicators, and nothing in this
    ''' class parses, trims or checks it. For the string fields listed in the serialization
    ''' callbacks, blank text is left out of serialized output and reads back as "".
    ''' </summary>
    <Serializable, _
        DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="MedicareClaimFile"), _
        Diamond.Common.Attributes.DataTable("connection_company", "MedicareClaimFile", "medicareclaimfile_id", New String() {"medicareclaimfile_id"})> _
    Public Class MedicareClaimFile

        Inherits InsObject

        ''' <summary>
        ''' The only IdValue member. It matches the key column named in the DataTable attribute.
        ''' EmitDefaultValue False leaves it out while the field is Nothing. The getter below fills
        ''' it on first read.
        ''' </summary>
        <DataField("medicareclaimfile_id"), DataMember(EmitDefaultValue:=False, Name:="MedicareClaimFileId")> _
        Protected m_MedicareClaimFileId As IdValue

        ''' <summary>
        ''' An Integer with EmitDefaultValue False is left out when it is 0 and reads back as 0.
        ''' Zero therefore round-trips, but in the output it cannot be told apart from a value that
        ''' was never set. The serialization callbacks do not touch the two Integer fields.
        ''' </summary>
        <DataField("claimcontrol_id"), DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")> _
        Protected m_ClaimControlId As Integer

        ''' <summary>
        ''' The same zero rule as ClaimControlId applies: 0 is omitted from output and comes back as
        ''' 0.
        ''' </summary>
        <DataField("claimant_num"), DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")> _
        Protected m_ClaimantNum As Integer

        ''' <summary>
        ''' Dates throughout this class are plain strings. No format is applied or checked here, so
        ''' whatever text is stored is what gets written. A value of only spaces is dropped on write
        ''' and reads back as "".
        ''' </summary>
        <DataField("file_submission_date"), DataMember(EmitDefaultValue:=False, Name:="FileSubmissionDate")> _
        Protected m_FileSubmissionDate As String

        ''' <summary>
        ''' Held as text, so a control number with leading zeros such as "0042" is stored and
        ''' written with them. The column text document_control_number and the serialized name
        ''' DocumentControlNumber reach this field only through the two attribute strings on this
        ''' declaration, so renaming the field or property moves neither of them.
        ''' </summary>
        <DataField("document_control_number"), DataMember(EmitDefaultValue:=False, Name:="DocumentControlNumber")> _
        Protected m_DocumentControlNumber As String

        ''' <summary>
        ''' No set of allowed values is checked. "A" and "a" are two different stored values here,
        ''' and the one input cleared before writing is text made wholly of white space, which then
        ''' reads back as "".
        ''' </summary>
        <DataField("action_type"), DataMember(EmitDefaultValue:=False, Name:="ActionType")> _
        Protected m_ActionType As String

        ''' <summary>
        ''' Identifiers for the injured person are kept as text. Leading zeros and any separators
        ''' survive exactly as entered, because no numeric conversion happens here.
        ''' </summary>
        <DataField("injured_party_hicn"), DataMember(EmitDefaultValue:=False, Name:="InjuredPartyHICN")> _
        Protected m_InjuredPartyHICN As String

        ''' <summary>
        ''' Stored apart from the HICN above. This class does not require either identifier when the
        ''' other is blank, so a record can carry one, both or neither, and each is written or left
        ''' out on its own.
        ''' </summary>
        <DataField("injured_party_ssn"), DataMember(EmitDefaultValue:=False, Name:="InjuredPartySSN")> _
        Protected m_InjuredPartySSN As String

        ''' <summary>
        ''' Names are not trimmed. " Smith" keeps its leading space in output, because the pre-write
        ''' check clears a value only when every character in it is white space; a trailing space
        ''' survives the same way.
        ''' </summary>
        <DataField("injured_party_last_name"), DataMember(EmitDefaultValue:=False, Name:="InjuredPartyLastName")> _
        Protected m_InjuredPartyLastName As String

        ''' <summary>
        ''' A first name set to "" and one never set end up alike after a round trip: both are left
        ''' out of output, and both read back as "" on the receiving side.
        ''' </summary>
        <DataField("injured_party_first_name"), DataMember(EmitDefaultValue:=False, Name:="InjuredPartyFirstName")> _
        Protected m_InjuredPartyFirstName As String

        ''' <summary>
        ''' Length is not checked here, so text longer than a single character is stored and written
        ''' unchanged. A value of one space is the case that gets cleared before writing.
        ''' </summary>
        <DataField("injured_party_middle_initial"), DataMember(EmitDefaultValue:=False, Name:="InjuredPartyMiddleInitial")> _
        Protected m_InjuredPartyMiddleInitial As String

        ''' <summary>
        ''' Free text with no allowed values. "M", "m" and a whole word are three different values
        ''' to this class, and nothing maps one to another before writing.
        ''' </summary>
        <DataField("injured_party_gender"), DataMember(EmitDefaultValue:=False, Name:="InjuredPartyGender")> _
        Protected m_InjuredPartyGender As String

        ''' <summary>
        ''' The birth date is text like the other dates. Nothing here compares it with the incident
        ''' dates.
        ''' </summary>
        <DataField("injured_party_birth_date"), DataMember(EmitDefaultValue:=False, Name:="InjuredPartyBirthDate")> _
        Protected m_InjuredPartyBirthDate As String

        ''' <summary>
        ''' Two incident dates are kept side by side in separate columns and members. The class does
        ''' not derive one from the other or check that they agree.
        ''' </summary>
        <DataField("cms_incident_date"), DataMember(EmitDefaultValue:=False, Name:="CMSIncidentDate")> _
        Protected m_CMSIncidentDate As String

        ''' <summary>
        ''' Plain text like the CMS incident date above it, so two different spellings of the same
        ''' day are two different values here, and each is written exactly as stored. Nothing falls
        ''' back to this date when the other is blank, or the reverse.
        ''' </summary>
        <DataField("industry_incident_date"), DataMember(EmitDefaultValue:=False, Name:="IndustryIncidentDate")> _
        Protected m_IndustryIncidentDate As String

        ''' <summary>
        ''' The serialized name has a lower-case "of". Serialized names are case-sensitive, so it
        ''' must stay exactly as written for existing readers.
        ''' </summary>
        <DataField("alleged_cause_of_injury"), DataMember(EmitDefaultValue:=False, Name:="AllegedCauseofInjury")> _
        Protected m_AllegedCauseofInjury As String

        ''' <summary>
        ''' Accepts text of any length or case; nothing compares it with a list of states. A value
        ''' of "  " is cleared before writing, while a lower-case two-letter value is written as
        ''' given.
        ''' </summary>
        <DataField("venue_state"), DataMember(EmitDefaultValue:=False, Name:="VenueState")> _
        Protected m_VenueState As String

        ''' <summary>
        ''' Nineteen fixed slots rather than a collection. The slot number appears in the column
        ''' text, the member name, the field and the property. All four must agree when a slot is
        ''' added or copied. Code text is stored as given, with no validation or normalisation.
        ''' </summary>
        <DataField("icd_9_diagnosis_code_1"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode1")> _
        Protected m_ICD9DiagnosisCode1 As String

        ''' <summary>
        ''' Slots are filled independently. Nothing shifts codes down when an earlier slot is blank,
        ''' so slot 1 can be "" while slot 2 holds a code; the output then carries the slot 2 member
        ''' and no slot 1 member.
        ''' </summary>
        <DataField("icd_9_diagnosis_code_2"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode2")> _
        Protected m_ICD9DiagnosisCode2 As String

        ''' <summary>
        ''' The column text puts underscores around the 9, as in icd_9_diagnosis_code_3, while the
        ''' serialized name runs the parts together as ICD9DiagnosisCode3. A slot copied from this
        ''' one has to keep both patterns and change the digit in each.
        ''' </summary>
        <DataField("icd_9_diagnosis_code_3"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode3")> _
        Protected m_ICD9DiagnosisCode3 As String

        ''' <summary>
        ''' Codes are not compared with one another, so the same code placed in slot 3 and slot 4 is
        ''' stored twice and written twice.
        ''' </summary>
        <DataField("icd_9_diagnosis_code_4"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode4")> _
        Protected m_ICD9DiagnosisCode4 As String

        <DataField("icd_9_diagnosis_code_5"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode5")> _
        Protected m_ICD9DiagnosisCode5 As String

        <DataField("icd_9_diagnosis_code_6"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode6")> _
        Protected m_ICD9DiagnosisCode6 As String

        <DataField("icd_9_diagnosis_code_7"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode7")> _
        Protected m_ICD9DiagnosisCode7 As String

        <DataField("icd_9_diagnosis_code_8"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode8")> _
        Protected m_ICD9DiagnosisCode8 As String

        <DataField("icd_9_diagnosis_code_9"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode9")> _
        Protected m_ICD9DiagnosisCode9 As String

        ''' <summary>
        ''' Written order follows the serialized names, not the slot numbers. ICD9DiagnosisCode10 to
        ''' ICD9DiagnosisCode19 sort after ICD9DiagnosisCode1 and before ICD9DiagnosisCode2, because
        ''' the comparison goes character by character, so "1" followed by "0" comes before "2".
        ''' </summary>
        <DataField("icd_9_diagnosis_code_10"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode10")> _
        Protected m_ICD9DiagnosisCode10 As String

        <DataField("icd_9_diagnosis_code_11"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode11")> _
        Protected m_ICD9DiagnosisCode11 As String

        <DataField("icd_9_diagnosis_code_12"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode12")> _
        Protected m_ICD9DiagnosisCode12 As String

        <DataField("icd_9_diagnosis_code_13"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode13")> _
        Protected m_ICD9DiagnosisCode13 As String

        <DataField("icd_9_diagnosis_code_14"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode14")> _
        Protected m_ICD9DiagnosisCode14 As String

        <DataField("icd_9_diagnosis_code_15"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode15")> _
        Protected m_ICD9DiagnosisCode15 As String

        <DataField("icd_9_diagnosis_code_16"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode16")> _
        Protected m_ICD9DiagnosisCode16 As String

        <DataField("icd_9_diagnosis_code_17"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode17")> _
        Protected m_ICD9DiagnosisCode17 As String

        <DataField("icd_9_diagnosis_code_18"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode18")> _
        Protected m_ICD9DiagnosisCode18 As String

        ''' <summary>
        ''' Slot 19 is the last ICD9 slot. A twentieth would need a column, a DataMember name, a
        ''' field, a property with its name text, and one line in each of the three serialization
        ''' callbacks.
        ''' </summary>
        <DataField("icd_9_diagnosis_code_19"), DataMember(EmitDefaultValue:=False, Name:="ICD9DiagnosisCode19")> _
        Protected m_ICD9DiagnosisCode19 As String

        ''' <summary>
        ''' A second set of nineteen fixed slots, separate from the ICD9 set. The class does not
        ''' relate slot N of one set to slot N of the other. The numbering rule is the same: column,
        ''' member name, field and property must carry the same number.
        ''' </summary>
        <DataField("icd_10_diagnosis_code_1"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode1")> _
        Protected m_ICD10DiagnosisCode1 As String

        ''' <summary>
        ''' The ICD10 set sits beside the ICD9 set rather than replacing it. One record can hold
        ''' codes in both sets at once, and both sets are cleared and restored by the same three
        ''' callbacks.
        ''' </summary>
        <DataField("icd_10_diagnosis_code_2"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode2")> _
        Protected m_ICD10DiagnosisCode2 As String

        <DataField("icd_10_diagnosis_code_3"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode3")> _
        Protected m_ICD10DiagnosisCode3 As String

        <DataField("icd_10_diagnosis_code_4"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode4")> _
        Protected m_ICD10DiagnosisCode4 As String

        <DataField("icd_10_diagnosis_code_5"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode5")> _
        Protected m_ICD10DiagnosisCode5 As String

        <DataField("icd_10_diagnosis_code_6"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode6")> _
        Protected m_ICD10DiagnosisCode6 As String

        <DataField("icd_10_diagnosis_code_7"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode7")> _
        Protected m_ICD10DiagnosisCode7 As String

        <DataField("icd_10_diagnosis_code_8"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode8")> _
        Protected m_ICD10DiagnosisCode8 As String

        <DataField("icd_10_diagnosis_code_9"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode9")> _
        Protected m_ICD10DiagnosisCode9 As String

        ''' <summary>
        ''' By serialized name, the ICD10 members sort before the ICD9 members, since "ICD1" comes
        ''' before "ICD9" character by character. Within this set, ICD10DiagnosisCode10 sorts
        ''' straight after ICD10DiagnosisCode1, the same digit rule as in the ICD9 set.
        ''' </summary>
        <DataField("icd_10_diagnosis_code_10"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode10")> _
        Protected m_ICD10DiagnosisCode10 As String

        <DataField("icd_10_diagnosis_code_11"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode11")> _
        Protected m_ICD10DiagnosisCode11 As String

        <DataField("icd_10_diagnosis_code_12"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode12")> _
        Protected m_ICD10DiagnosisCode12 As String

        <DataField("icd_10_diagnosis_code_13"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode13")> _
        Protected m_ICD10DiagnosisCode13 As String

        <DataField("icd_10_diagnosis_code_14"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode14")> _
        Protected m_ICD10DiagnosisCode14 As String

        <DataField("icd_10_diagnosis_code_15"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode15")> _
        Protected m_ICD10DiagnosisCode15 As String

        <DataField("icd_10_diagnosis_code_16"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode16")> _
        Protected m_ICD10DiagnosisCode16 As String

        <DataField("icd_10_diagnosis_code_17"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode17")> _
        Protected m_ICD10DiagnosisCode17 As String

        <DataField("icd_10_diagnosis_code_18"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode18")> _
        Protected m_ICD10DiagnosisCode18 As String

        ''' <summary>
        ''' The last ICD10 slot. Both sets stop at 19, so the two sets together give one record 38
        ''' code slots, each written or left out on its own.
        ''' </summary>
        <DataField("icd_10_diagnosis_code_19"), DataMember(EmitDefaultValue:=False, Name:="ICD10DiagnosisCode19")> _
        Protected m_ICD10DiagnosisCode19 As String

        ''' <summary>
        ''' Free text, stored and written as given.
        ''' </summary>
        <DataField("description_of_injury"), DataMember(EmitDefaultValue:=False, Name:="DescriptionOfInjury")> _
        Protected m_DescriptionOfInjury As String

        ''' <summary>
        ''' The serialized name has a lower-case "l" in liability. Keep the case exactly, because
        ''' serialized names are case-sensitive.
        ''' </summary>
        <DataField("product_liability_indicator"), DataMember(EmitDefaultValue:=False, Name:="ProductliabilityIndicator")> _
        Protected m_ProductliabilityIndicator As String

        ''' <summary>
        ''' Nothing ties the product fields to the indicator above. A generic name is stored and
        ''' written even when ProductliabilityIndicator is blank, and a blank generic name is
        ''' dropped even when the indicator is set.
        ''' </summary>
        <DataField("product_generic_name"), DataMember(EmitDefaultValue:=False, Name:="ProductGenericName")> _
        Protected m_ProductGenericName As String

        ''' <summary>
        ''' Brand and generic names are separate strings with no rule that one of them be set. A
        ''' blank one is left out of output while the other is written.
        ''' </summary>
        <DataField("product_brand_name"), DataMember(EmitDefaultValue:=False, Name:="ProductBrandName")> _
        Protected m_ProductBrandName As String

        ''' <summary>
        ''' The manufacturer text is not checked against the brand name or anything else and is
        ''' written as given.
        ''' </summary>
        <DataField("product_manufacturer"), DataMember(EmitDefaultValue:=False, Name:="ProductManufacturer")> _
        Protected m_ProductManufacturer As String

        ''' <summary>
        ''' The serialized name has a lower-case "h" in harm and must keep that exact case.
        ''' </summary>
        <DataField("product_alleged_harm"), DataMember(EmitDefaultValue:=False, Name:="ProductAllegedharm")> _
        Protected m_ProductAllegedharm As String

        ''' <summary>
        ''' The indicator and type are separate strings. Nothing here enforces that the type is
        ''' filled only when the indicator is.
        ''' </summary>
        <DataField("self_insured_indicator"), DataMember(EmitDefaultValue:=False, Name:="SelfInsuredIndicator")> _
        Protected m_SelfInsuredIndicator As String

        ''' <summary>
        ''' A type left blank while the indicator is set gives output with a SelfInsuredIndicator
        ''' member and no SelfInsuredType member, because the blank type is dropped before writing
        ''' and the indicator is not.
        ''' </summary>
        <DataField("self_insured_type"), DataMember(EmitDefaultValue:=False, Name:="SelfInsuredType")> _
        Protected m_SelfInsuredType As String

        ''' <summary>
        ''' The serialized names for the policyholder use a lower-case "h" in holder. The column
        ''' text uses policy_holder. The two are independent strings.
        ''' </summary>
        <DataField("policy_holder_last_name"), DataMember(EmitDefaultValue:=False, Name:="PolicyholderLastName")> _
        Protected m_PolicyholderLastName As String

        ''' <summary>
        ''' The column text is policy_holder_first_name with an underscore, while the serialized
        ''' name PolicyholderFirstName and the property share the lower-case h. The two spellings
        ''' are set in separate attribute strings on this line.
        ''' </summary>
        <DataField("policy_holder_first_name"), DataMember(EmitDefaultValue:=False, Name:="PolicyholderFirstName")> _
        Protected m_PolicyholderFirstName As String

        ''' <summary>
        ''' Stored apart from LegalName below. Neither is filled from the other, so a trade name can
        ''' be written with no legal name beside it, or the reverse.
        ''' </summary>
        <DataField("doing_business_as_name"), DataMember(EmitDefaultValue:=False, Name:="DoingBusinessAsName")> _
        Protected m_DoingBusinessAsName As String

        ''' <summary>
        ''' A legal name of only white space is cleared before writing just like a blank one, so a
        ''' reader cannot tell whether it held spaces or was never set.
        ''' </summary>
        <DataField("legal_name"), DataMember(EmitDefaultValue:=False, Name:="LegalName")> _
        Protected m_LegalName As String

        ''' <summary>
        ''' Text with no allowed values checked. It is not tied to SelfInsuredType or any other
        ''' member here, and each is written or dropped on its own.
        ''' </summary>
        <DataField("plan_insurance_type"), DataMember(EmitDefaultValue:=False, Name:="PlanInsuranceType")> _
        Protected m_PlanInsuranceType As String

        ''' <summary>
        ''' A tax identification number is held as text, so formatting and leading zeros are kept as
        ''' entered.
        ''' </summary>
        <DataField("federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="FederalTaxIdentificationNumber")> _
        Protected m_FederalTaxIdentificationNumber As String

        ''' <summary>
        ''' The serialized name ends in a capital ID, while the key and Integer members use Id, as
        ''' in MedicareClaimFileId and ClaimControlId. Names on the wire are matched by exact case,
        ''' so this spelling has to stay as written.
        ''' </summary>
        <DataField("office_code_site_id"), DataMember(EmitDefaultValue:=False, Name:="OfficeCodeSiteID")> _
        Protected m_OfficeCodeSiteID As String

        ''' <summary>
        ''' Policy and claim numbers are text, unlike the Integer ClaimControlId. A policy number of
        ''' "0" is written, because only white space is cleared, whereas ClaimControlId of 0 is left
        ''' out as the Integer default.
        ''' </summary>
        <DataField("policy_number"), DataMember(EmitDefaultValue:=False, Name:="PolicyNumber")> _
        Protected m_PolicyNumber As String

        ''' <summary>
        ''' This claim number and ClaimControlId above are separate members. Nothing in this class
        ''' derives one from the other or checks that they refer to the same claim.
        ''' </summary>
        <DataField("claim_number"), DataMember(EmitDefaultValue:=False, Name:="ClaimNumber")> _
        Protected m_ClaimNumber As String

        ''' <summary>
        ''' A department name can be sent with no contact person; each plan contact value below is
        ''' written or dropped on its own.
        ''' </summary>
        <DataField("plan_contact_department_name"), DataMember(EmitDefaultValue:=False, Name:="PlanContactDepartmentName")> _
        Protected m_PlanContactDepartmentName As String

        <DataField("plan_contact_last_name"), DataMember(EmitDefaultValue:=False, Name:="PlanContactLastName")> _
        Protected m_PlanContactLastName As String

        ''' <summary>
        ''' First and last name of the plan contact are separate, and nothing here splits a full
        ''' name typed into one of them.
        ''' </summary>
        <DataField("plan_contact_first_name"), DataMember(EmitDefaultValue:=False, Name:="PlanContactFirstName")> _
        Protected m_PlanContactFirstName As String

        ''' <summary>
        ''' The phone and extension are separate strings. Nothing here joins or formats them.
        ''' </summary>
        <DataField("plan_contact_phone"), DataMember(EmitDefaultValue:=False, Name:="PlanContactPhone")> _
        Protected m_PlanContactPhone As String

        ''' <summary>
        ''' An extension with no phone number is still stored and written; nothing checks that
        ''' PlanContactPhone is set when this holds text.
        ''' </summary>
        <DataField("plan_contact_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="PlanContactPhoneExt")> _
        Protected m_PlanContactPhoneExt As String

        ''' <summary>
        ''' The amount is text, not a number. "1000" and "1000.00" are different values to this
        ''' class, and a blank amount is omitted from output rather than written as zero.
        ''' </summary>
        <DataField("nofault_limit_amount"), DataMember(EmitDefaultValue:=False, Name:="NoFaultLimitAmount")> _
        Protected m_NoFaultLimitAmount As String

        ''' <summary>
        ''' The serialized name has a lower-case "e" in exhaust and must keep that exact case.
        ''' </summary>
        <DataField("nofault_exhaust_date"), DataMember(EmitDefaultValue:=False, Name:="NoFaultexhaustDate")> _
        Protected m_NoFaultexhaustDate As String

        ''' <summary>
        ''' The insured representative block: type, name, firm, tax number, address and phone. Each
        ''' value is independent, and none is required by this class.
        ''' </summary>
        <DataField("insured_representative_type"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeType")> _
        Protected m_InsuredRepresentativeType As String

        ''' <summary>
        ''' The insured representative's personal names are kept apart from the firm name below. A
        ''' firm name alone, or a personal name alone, is written without complaint from this class.
        ''' </summary>
        <DataField("insured_representative_last_name"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeLastName")> _
        Protected m_InsuredRepresentativeLastName As String

        <DataField("insured_representative_first_name"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeFirstName")> _
        Protected m_InsuredRepresentativeFirstName As String

        ''' <summary>
        ''' The firm name and the personal names can all be set together; this class applies no
        ''' precedence between them and writes whichever hold text.
        ''' </summary>
        <DataField("insured_representative_firm_name"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeFirmName")> _
        Protected m_InsuredRepresentativeFirmName As String

        ''' <summary>
        ''' Held as text under the same white-space rule as the other tax numbers, so a value with a
        ''' hyphen keeps it on the wire.
        ''' </summary>
        <DataField("insured_representative_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeFederalTaxIdentificationNumber")> _
        Protected m_InsuredRepresentativeFederalTaxIdentificationNumber As String

        ''' <summary>
        ''' The serialized names of these two address lines use a lower-case "l" in line. The
        ''' beneficiary blocks use MailingAddress1 and MailingAddress2 instead. Both spellings are
        ''' part of the wire names and must not be aligned.
        ''' </summary>
        <DataField("insured_representative_mailing_address_line_1"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeMailingAddressline1")> _
        Protected m_InsuredRepresentativeMailingAddressline1 As String

        ''' <summary>
        ''' A second address line is written even if the first is blank; the two lines are not
        ''' shifted or joined anywhere in this class.
        ''' </summary>
        <DataField("insured_representative_mailing_address_line_2"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeMailingAddressline2")> _
        Protected m_InsuredRepresentativeMailingAddressline2 As String

        ''' <summary>
        ''' City, state and ZIP are separate members and are not combined into one address string
        ''' anywhere here.
        ''' </summary>
        <DataField("insured_representative_city"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeCity")> _
        Protected m_InsuredRepresentativeCity As String

        ''' <summary>
        ''' State text of any length or case is stored; nothing checks it against a list.
        ''' </summary>
        <DataField("insured_representative_state"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeState")> _
        Protected m_InsuredRepresentativeState As String

        ''' <summary>
        ''' The ZIP and ZIP plus four are kept in separate fields. Nothing here joins them, so each
        ''' is written, or omitted, on its own.
        ''' </summary>
        <DataField("insured_representative_zip"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeZIP")> _
        Protected m_InsuredRepresentativeZIP As String

        ''' <summary>
        ''' The column text is insured_representative_zip_plus_4, with an underscore before the 4,
        ''' while the beneficiary blocks use zipplus4 with none. The serialized names of both end in
        ''' ZIPPlus4, so the difference lives in the column text alone.
        ''' </summary>
        <DataField("insured_representative_zip_plus_4"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativeZIPPlus4")> _
        Protected m_InsuredRepresentativeZIPPlus4 As String

        ''' <summary>
        ''' Phone text keeps whatever separators it was given; nothing strips punctuation or spaces
        ''' inside it.
        ''' </summary>
        <DataField("insured_representative_phone"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativePhone")> _
        Protected m_InsuredRepresentativePhone As String

        ''' <summary>
        ''' The extension is tested for blankness on its own before writing, so it can be written
        ''' while InsuredRepresentativePhone is left out.
        ''' </summary>
        <DataField("insured_representative_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="InsuredRepresentativePhoneExt")> _
        Protected m_InsuredRepresentativePhoneExt As String

        ''' <summary>
        ''' The DataField text here and in the next declaration is spelled differently from the
        ''' member and property names. These are independent strings: correcting the spelling of one
        ''' does not change the others. The DataField text has to keep matching whatever it names.
        ''' </summary>
        <DataField("ongoing_medical_responsiblity_indicator"), DataMember(EmitDefaultValue:=False, Name:="OngoingMedicalResponsibilityIndicator")> _
        Protected m_OngoingMedicalResponsibilityIndicator As String

        ''' <summary>
        ''' The date is not cleared when the indicator above is blank, so a date can be written with
        ''' no indicator member beside it.
        ''' </summary>
        <DataField("ongoing_medical_responsiblity_date"), DataMember(EmitDefaultValue:=False, Name:="OngoingMedicalResponsibilityDate")> _
        Protected m_OngoingMedicalResponsibilityDate As String

        ''' <summary>
        ''' The first payment slot uses no number in its names. Further slots start at TPOC2 further
        ''' down. Amount and dates are text, with the same blank and format rules as the other
        ''' strings.
        ''' </summary>
        <DataField("tpoc_date"), DataMember(EmitDefaultValue:=False, Name:="TPOCDate")> _
        Protected m_TPOCDate As String

        ''' <summary>
        ''' The amount is text, so "2500" and "2500.00" stay distinct. A blank amount is omitted
        ''' from output, not written as 0.
        ''' </summary>
        <DataField("tpoc_amount"), DataMember(EmitDefaultValue:=False, Name:="TPOCAmount")> _
        Protected m_TPOCAmount As String

        ''' <summary>
        ''' Written whenever it holds text other than white space, whether or not TPOCDate or
        ''' TPOCAmount of the same slot are set.
        ''' </summary>
        <DataField("tpoc_funding_delayed_date"), DataMember(EmitDefaultValue:=False, Name:="TPOCFundingDelayedDate")> _
        Protected m_TPOCFundingDelayedDate As String


        ''' <summary>
        ''' Beneficiary 1 block: type, tax number, personal name, mailing address and phone,
        ''' followed by a representative sub-block. Beneficiaries 2 to 4 repeat this layout field
        ''' for field. The organisation name of each beneficiary is declared apart, after the fourth
        ''' block.
        ''' </summary>
        <DataField("beneficiary1_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1Type")> _
        Protected m_Beneficiary1Type As String

        ''' <summary>
        ''' Tax numbers on beneficiaries are text, so leading zeros and a hyphen survive. The column
        ''' text joins the digit to the word, as in beneficiary1_, while the words after it are
        ''' split by underscores.
        ''' </summary>
        <DataField("beneficiary1_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1FederalTaxIdentificationNumber")> _
        Protected m_Beneficiary1FederalTaxIdentificationNumber As String

        ''' <summary>
        ''' Personal names here and Beneficiary1OrgName further down are independent; setting one
        ''' does not clear the other, and both are written if both hold text.
        ''' </summary>
        <DataField("beneficiary1_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1LastName")> _
        Protected m_Beneficiary1LastName As String

        <DataField("beneficiary1_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1FirstName")> _
        Protected m_Beneficiary1FirstName As String

        <DataField("beneficiary1_middle_initial"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1MiddleInitial")> _
        Protected m_Beneficiary1MiddleInitial As String

        ''' <summary>
        ''' This block names its address lines MailingAddress1 and MailingAddress2, and the column
        ''' text is mailing_address1, without the line_ part that the insured representative block
        ''' uses.
        ''' </summary>
        <DataField("beneficiary1_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1MailingAddress1")> _
        Protected m_Beneficiary1MailingAddress1 As String

        <DataField("beneficiary1_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1MailingAddress2")> _
        Protected m_Beneficiary1MailingAddress2 As String

        ''' <summary>
        ''' The column here is beneficiary1_city, with no mailing_ part, while the representative
        ''' sub-block below uses mailing_city for the same kind of value.
        ''' </summary>
        <DataField("beneficiary1_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1City")> _
        Protected m_Beneficiary1City As String

        <DataField("beneficiary1_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1State")> _
        Protected m_Beneficiary1State As String

        <DataField("beneficiary1_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1ZIP")> _
        Protected m_Beneficiary1ZIP As String

        ''' <summary>
        ''' The column text beneficiary1_zipplus4 has no underscore inside zipplus4, unlike
        ''' insured_representative_zip_plus_4 above, so a pattern copied from one block to the other
        ''' needs adjusting.
        ''' </summary>
        <DataField("beneficiary1_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1ZIPPlus4")> _
        Protected m_Beneficiary1ZIPPlus4 As String

        ''' <summary>
        ''' The beneficiary's own phone is Beneficiary1Phone, with no Mailing part, while the
        ''' representative's phone below carries Mailing in its column, serialized name, field and
        ''' property.
        ''' </summary>
        <DataField("beneficiary1_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1Phone")> _
        Protected m_Beneficiary1Phone As String

        <DataField("beneficiary1_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1PhoneExt")> _
        Protected m_Beneficiary1PhoneExt As String

        ''' <summary>
        ''' The representative sub-block. Its column texts say mailing_city, mailing_state and
        ''' mailing_zip, while the beneficiary's own address columns above say city, state and zip.
        ''' Copying a block means keeping both patterns.
        ''' </summary>
        <DataField("beneficiary1_representative_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeType")> _
        Protected m_Beneficiary1RepresentativeType As String

        <DataField("beneficiary1_representative_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeLastName")> _
        Protected m_Beneficiary1RepresentativeLastName As String

        <DataField("beneficiary1_representative_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeFirstName")> _
        Protected m_Beneficiary1RepresentativeFirstName As String

        <DataField("beneficiary1_representative_firm_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeFirmName")> _
        Protected m_Beneficiary1RepresentativeFirmName As String

        <DataField("beneficiary1_representative_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeFederalTaxIdentificationNumber")> _
        Protected m_Beneficiary1RepresentativeFederalTaxIdentificationNumber As String

        ''' <summary>
        ''' The column text is beneficiary1_representative_mailing_address1, so the representative's
        ''' address lines carry representative_mailing_ where the beneficiary's own lines carry just
        ''' mailing_.
        ''' </summary>
        <DataField("beneficiary1_representative_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingAddress1")> _
        Protected m_Beneficiary1RepresentativeMailingAddress1 As String

        <DataField("beneficiary1_representative_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingAddress2")> _
        Protected m_Beneficiary1RepresentativeMailingAddress2 As String

        <DataField("beneficiary1_representative_mailing_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingCity")> _
        Protected m_Beneficiary1RepresentativeMailingCity As String

        <DataField("beneficiary1_representative_mailing_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingState")> _
        Protected m_Beneficiary1RepresentativeMailingState As String

        <DataField("beneficiary1_representative_mailing_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingZIP")> _
        Protected m_Beneficiary1RepresentativeMailingZIP As String

        <DataField("beneficiary1_representative_mailing_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingZIPPlus4")> _
        Protected m_Beneficiary1RepresentativeMailingZIPPlus4 As String

        ''' <summary>
        ''' Unlike the beneficiary's own phone, this phone carries Mailing in its column text, its
        ''' serialized name, its field and its property. A copied block has to keep that word here.
        ''' </summary>
        <DataField("beneficiary1_representative_mailing_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingPhone")> _
        Protected m_Beneficiary1RepresentativeMailingPhone As String

        ''' <summary>
        ''' For beneficiaries 1 to 3 this serialized name ends in Ext; the fourth block differs in
        ''' case at this position.
        ''' </summary>
        <DataField("beneficiary1_representative_mailing_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1RepresentativeMailingPhoneExt")> _
        Protected m_Beneficiary1RepresentativeMailingPhoneExt As String

        ''' <summary>
        ''' Beneficiary 2 block, the same layout as beneficiary 1. The digit must be changed in the
        ''' column text, member name, field and property together.
        ''' </summary>
        <DataField("beneficiary2_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2Type")> _
        Protected m_Beneficiary2Type As String

        ''' <summary>
        ''' Each beneficiary block holds 13 values for the beneficiary and 13 for the
        ''' representative, 26 in all, plus one organisation name declared after the fourth block.
        ''' </summary>
        <DataField("beneficiary2_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2FederalTaxIdentificationNumber")> _
        Protected m_Beneficiary2FederalTaxIdentificationNumber As String

        ''' <summary>
        ''' Column text beneficiary2_last_name: the digit sits against the word and must change with
        ''' the block, alongside the digit in the serialized name, the field and the property.
        ''' </summary>
        <DataField("beneficiary2_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2LastName")> _
        Protected m_Beneficiary2LastName As String

        <DataField("beneficiary2_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2FirstName")> _
        Protected m_Beneficiary2FirstName As String

        <DataField("beneficiary2_middle_initial"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2MiddleInitial")> _
        Protected m_Beneficiary2MiddleInitial As String

        <DataField("beneficiary2_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2MailingAddress1")> _
        Protected m_Beneficiary2MailingAddress1 As String

        <DataField("beneficiary2_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2MailingAddress2")> _
        Protected m_Beneficiary2MailingAddress2 As String

        ''' <summary>
        ''' As in the first block, the beneficiary's own city column has no mailing_ part; the
        ''' representative's city further down does.
        ''' </summary>
        <DataField("beneficiary2_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2City")> _
        Protected m_Beneficiary2City As String

        <DataField("beneficiary2_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2State")> _
        Protected m_Beneficiary2State As String

        <DataField("beneficiary2_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2ZIP")> _
        Protected m_Beneficiary2ZIP As String

        ''' <summary>
        ''' The column keeps the same zipplus4 form without an underscore as in the first block.
        ''' </summary>
        <DataField("beneficiary2_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2ZIPPlus4")> _
        Protected m_Beneficiary2ZIPPlus4 As String

        <DataField("beneficiary2_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2Phone")> _
        Protected m_Beneficiary2Phone As String

        <DataField("beneficiary2_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2PhoneExt")> _
        Protected m_Beneficiary2PhoneExt As String

        ''' <summary>
        ''' The second representative sub-block starts here, in the same order as in the first
        ''' block, with the same mailing_ parts in its column texts.
        ''' </summary>
        <DataField("beneficiary2_representative_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeType")> _
        Protected m_Beneficiary2RepresentativeType As String

        <DataField("beneficiary2_representative_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeLastName")> _
        Protected m_Beneficiary2RepresentativeLastName As String

        <DataField("beneficiary2_representative_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeFirstName")> _
        Protected m_Beneficiary2RepresentativeFirstName As String

        <DataField("beneficiary2_representative_firm_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeFirmName")> _
        Protected m_Beneficiary2RepresentativeFirmName As String

        <DataField("beneficiary2_representative_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeFederalTaxIdentificationNumber")> _
        Protected m_Beneficiary2RepresentativeFederalTaxIdentificationNumber As String

        <DataField("beneficiary2_representative_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingAddress1")> _
        Protected m_Beneficiary2RepresentativeMailingAddress1 As String

        <DataField("beneficiary2_representative_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingAddress2")> _
        Protected m_Beneficiary2RepresentativeMailingAddress2 As String

        ''' <summary>
        ''' beneficiary2_representative_mailing_city; the representative's city column carries
        ''' mailing_ while the beneficiary's own city column above does not.
        ''' </summary>
        <DataField("beneficiary2_representative_mailing_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingCity")> _
        Protected m_Beneficiary2RepresentativeMailingCity As String

        <DataField("beneficiary2_representative_mailing_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingState")> _
        Protected m_Beneficiary2RepresentativeMailingState As String

        <DataField("beneficiary2_representative_mailing_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingZIP")> _
        Protected m_Beneficiary2RepresentativeMailingZIP As String

        <DataField("beneficiary2_representative_mailing_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingZIPPlus4")> _
        Protected m_Beneficiary2RepresentativeMailingZIPPlus4 As String

        ''' <summary>
        ''' The representative phone keeps Mailing in its names in this block too, unlike
        ''' Beneficiary2Phone above.
        ''' </summary>
        <DataField("beneficiary2_representative_mailing_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingPhone")> _
        Protected m_Beneficiary2RepresentativeMailingPhone As String

        ''' <summary>
        ''' Last value of the second block. Its serialized name ends in Ext, matching beneficiaries
        ''' 1 and 3.
        ''' </summary>
        <DataField("beneficiary2_representative_mailing_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2RepresentativeMailingPhoneExt")> _
        Protected m_Beneficiary2RepresentativeMailingPhoneExt As String

        ''' <summary>
        ''' Beneficiary 3 block, the same layout as beneficiary 1, with the same rule for changing
        ''' the digit.
        ''' </summary>
        <DataField("beneficiary3_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3Type")> _
        Protected m_Beneficiary3Type As String

        ''' <summary>
        ''' The third block's tax number, held as text under the same white-space rule as the
        ''' others.
        ''' </summary>
        <DataField("beneficiary3_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3FederalTaxIdentificationNumber")> _
        Protected m_Beneficiary3FederalTaxIdentificationNumber As String

        <DataField("beneficiary3_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3LastName")> _
        Protected m_Beneficiary3LastName As String

        <DataField("beneficiary3_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3FirstName")> _
        Protected m_Beneficiary3FirstName As String

        <DataField("beneficiary3_middle_initial"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3MiddleInitial")> _
        Protected m_Beneficiary3MiddleInitial As String

        <DataField("beneficiary3_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3MailingAddress1")> _
        Protected m_Beneficiary3MailingAddress1 As String

        <DataField("beneficiary3_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3MailingAddress2")> _
        Protected m_Beneficiary3MailingAddress2 As String

        ''' <summary>
        ''' Column beneficiary3_city without mailing_, the same as in the first two blocks.
        ''' </summary>
        <DataField("beneficiary3_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3City")> _
        Protected m_Beneficiary3City As String

        <DataField("beneficiary3_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3State")> _
        Protected m_Beneficiary3State As String

        <DataField("beneficiary3_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3ZIP")> _
        Protected m_Beneficiary3ZIP As String

        <DataField("beneficiary3_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3ZIPPlus4")> _
        Protected m_Beneficiary3ZIPPlus4 As String

        <DataField("beneficiary3_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3Phone")> _
        Protected m_Beneficiary3Phone As String

        <DataField("beneficiary3_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3PhoneExt")> _
        Protected m_Beneficiary3PhoneExt As String

        ''' <summary>
        ''' Start of the third representative sub-block, in the same field order as the first.
        ''' </summary>
        <DataField("beneficiary3_representative_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeType")> _
        Protected m_Beneficiary3RepresentativeType As String

        <DataField("beneficiary3_representative_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeLastName")> _
        Protected m_Beneficiary3RepresentativeLastName As String

        <DataField("beneficiary3_representative_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeFirstName")> _
        Protected m_Beneficiary3RepresentativeFirstName As String

        <DataField("beneficiary3_representative_firm_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeFirmName")> _
        Protected m_Beneficiary3RepresentativeFirmName As String

        <DataField("beneficiary3_representative_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeFederalTaxIdentificationNumber")> _
        Protected m_Beneficiary3RepresentativeFederalTaxIdentificationNumber As String

        <DataField("beneficiary3_representative_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingAddress1")> _
        Protected m_Beneficiary3RepresentativeMailingAddress1 As String

        <DataField("beneficiary3_representative_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingAddress2")> _
        Protected m_Beneficiary3RepresentativeMailingAddress2 As String

        <DataField("beneficiary3_representative_mailing_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingCity")> _
        Protected m_Beneficiary3RepresentativeMailingCity As String

        <DataField("beneficiary3_representative_mailing_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingState")> _
        Protected m_Beneficiary3RepresentativeMailingState As String

        <DataField("beneficiary3_representative_mailing_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingZIP")> _
        Protected m_Beneficiary3RepresentativeMailingZIP As String

        <DataField("beneficiary3_representative_mailing_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingZIPPlus4")> _
        Protected m_Beneficiary3RepresentativeMailingZIPPlus4 As String

        <DataField("beneficiary3_representative_mailing_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingPhone")> _
        Protected m_Beneficiary3RepresentativeMailingPhone As String

        ''' <summary>
        ''' Last value of the third block, with the Ext ending shared by blocks 1 to 3.
        ''' </summary>
        <DataField("beneficiary3_representative_mailing_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3RepresentativeMailingPhoneExt")> _
        Protected m_Beneficiary3RepresentativeMailingPhoneExt As String


        ''' <summary>
        ''' Beneficiary 4 block, the same layout as beneficiary 1 except for the case of the last
        ''' member's serialized name.
        ''' </summary>
        <DataField("beneficiary4_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4Type")> _
        Protected m_Beneficiary4Type As String

        ''' <summary>
        ''' The fourth block follows the first block's column and member patterns, with the digit 4
        ''' in each name.
        ''' </summary>
        <DataField("beneficiary4_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4FederalTaxIdentificationNumber")> _
        Protected m_Beneficiary4FederalTaxIdentificationNumber As String

        <DataField("beneficiary4_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4LastName")> _
        Protected m_Beneficiary4LastName As String

        <DataField("beneficiary4_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4FirstName")> _
        Protected m_Beneficiary4FirstName As String

        <DataField("beneficiary4_middle_initial"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4MiddleInitial")> _
        Protected m_Beneficiary4MiddleInitial As String

        <DataField("beneficiary4_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4MailingAddress1")> _
        Protected m_Beneficiary4MailingAddress1 As String

        <DataField("beneficiary4_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4MailingAddress2")> _
        Protected m_Beneficiary4MailingAddress2 As String

        ''' <summary>
        ''' Column beneficiary4_city, again without mailing_.
        ''' </summary>
        <DataField("beneficiary4_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4City")> _
        Protected m_Beneficiary4City As String

        <DataField("beneficiary4_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4State")> _
        Protected m_Beneficiary4State As String

        <DataField("beneficiary4_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4ZIP")> _
        Protected m_Beneficiary4ZIP As String

        <DataField("beneficiary4_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4ZIPPlus4")> _
        Protected m_Beneficiary4ZIPPlus4 As String

        <DataField("beneficiary4_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4Phone")> _
        Protected m_Beneficiary4Phone As String

        <DataField("beneficiary4_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4PhoneExt")> _
        Protected m_Beneficiary4PhoneExt As String

        ''' <summary>
        ''' The fourth representative sub-block follows the first one's column pattern; it differs
        ''' only in the case of its last member's serialized name.
        ''' </summary>
        <DataField("beneficiary4_representative_type"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeType")> _
        Protected m_Beneficiary4RepresentativeType As String

        <DataField("beneficiary4_representative_last_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeLastName")> _
        Protected m_Beneficiary4RepresentativeLastName As String

        <DataField("beneficiary4_representative_first_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeFirstName")> _
        Protected m_Beneficiary4RepresentativeFirstName As String

        <DataField("beneficiary4_representative_firm_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeFirmName")> _
        Protected m_Beneficiary4RepresentativeFirmName As String

        <DataField("beneficiary4_representative_federal_tax_identification_number"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeFederalTaxIdentificationNumber")> _
        Protected m_Beneficiary4RepresentativeFederalTaxIdentificationNumber As String

        <DataField("beneficiary4_representative_mailing_address1"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingAddress1")> _
        Protected m_Beneficiary4RepresentativeMailingAddress1 As String

        <DataField("beneficiary4_representative_mailing_address2"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingAddress2")> _
        Protected m_Beneficiary4RepresentativeMailingAddress2 As String

        <DataField("beneficiary4_representative_mailing_city"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingCity")> _
        Protected m_Beneficiary4RepresentativeMailingCity As String

        <DataField("beneficiary4_representative_mailing_state"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingState")> _
        Protected m_Beneficiary4RepresentativeMailingState As String

        <DataField("beneficiary4_representative_mailing_zip"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingZIP")> _
        Protected m_Beneficiary4RepresentativeMailingZIP As String

        <DataField("beneficiary4_representative_mailing_zipplus4"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingZIPPlus4")> _
        Protected m_Beneficiary4RepresentativeMailingZIPPlus4 As String

        ''' <summary>
        ''' The fourth representative's phone keeps the ordinary case in its names; only the
        ''' extension after it uses EXT.
        ''' </summary>
        <DataField("beneficiary4_representative_mailing_phone"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingPhone")> _
        Protected m_Beneficiary4RepresentativeMailingPhone As String

        ''' <summary>
        ''' The serialized name ends in EXT, while the matching members of beneficiaries 1 to 3 end
        ''' in Ext. Serialized names are compared by exact case. Aligning this one with the others
        ''' would change the wire name, and readers using the current name would no longer find it.
        ''' </summary>
        <DataField("beneficiary4_representative_mailing_phone_ext"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4RepresentativeMailingPhoneEXT")> _
        Protected m_Beneficiary4RepresentativeMailingPhoneEXT As String

        ''' <summary>
        ''' The organisation names of all four beneficiaries are declared here rather than inside
        ''' each block. Declaration order does not set the order of members in DataContract output.
        ''' Members without an Order are written alphabetically by their serialized names, so moving
        ''' these declarations changes nothing on the wire.
        ''' </summary>
        <DataField("beneficiary1_org_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary1OrgName")> _
        Protected m_Beneficiary1OrgName As String

        ''' <summary>
        ''' By serialized name, Beneficiary2OrgName is written between Beneficiary2MiddleInitial and
        ''' Beneficiary2Phone, since O falls between M and P, even though it is declared far below
        ''' the second block.
        ''' </summary>
        <DataField("beneficiary2_org_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary2OrgName")> _
        Protected m_Beneficiary2OrgName As String

        ''' <summary>
        ''' A beneficiary with only an organisation name set writes this one member for that slot
        ''' and none of the 26 personal and representative values.
        ''' </summary>
        <DataField("beneficiary3_org_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary3OrgName")> _
        Protected m_Beneficiary3OrgName As String

        ''' <summary>
        ''' With the four organisation names, each beneficiary has 27 string fields, 108 across the
        ''' four slots, and each of them appears in the three callback lists.
        ''' </summary>
        <DataField("beneficiary4_org_name"), DataMember(EmitDefaultValue:=False, Name:="Beneficiary4OrgName")> _
        Protected m_Beneficiary4OrgName As String

        ''' <summary>
        ''' Payment slots 2 to 5. Each has the same three text values as the first slot. A slot with
        ''' all three blank writes nothing at all, because each blank value is dropped before
        ''' writing.
        ''' </summary>
        <DataField("tpoc2_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC2Date")> _
        Protected m_TPOC2Date As String

        ''' <summary>
        ''' The second amount is text like the first. "2500" in slot 1 and "2500.00" in slot 2 are
        ''' not compared or reconciled anywhere in this class.
        ''' </summary>
        <DataField("tpoc2_amount"), DataMember(EmitDefaultValue:=False, Name:="TPOC2Amount")> _
        Protected m_TPOC2Amount As String

        ''' <summary>
        ''' Each slot's funding delayed date is independent of that slot's date and amount and is
        ''' written whenever it holds text.
        ''' </summary>
        <DataField("tpoc2_funding_delayed_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC2FundingDelayedDate")> _
        Protected m_TPOC2FundingDelayedDate As String

        ''' <summary>
        ''' Slots are not compacted. Slot 3 can hold values while slot 2 is blank, and the output
        ''' then has TPOC3 members with no TPOC2 members.
        ''' </summary>
        <DataField("tpoc3_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC3Date")> _
        Protected m_TPOC3Date As String

        ''' <summary>
        ''' By serialized name, TPOC2 to TPOC5 members sort before TPOCAmount, TPOCDate and
        ''' TPOCFundingDelayedDate, because a digit sorts before a letter; the unnumbered first slot
        ''' is written after the numbered ones.
        ''' </summary>
        <DataField("tpoc3_amount"), DataMember(EmitDefaultValue:=False, Name:="TPOC3Amount")> _
        Protected m_TPOC3Amount As String

        <DataField("tpoc3_funding_delayed_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC3FundingDelayedDate")> _
        Protected m_TPOC3FundingDelayedDate As String

        ''' <summary>
        ''' Slot 4 has the same three text values as the other slots and no link to them.
        ''' </summary>
        <DataField("tpoc4_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC4Date")> _
        Protected m_TPOC4Date As String

        <DataField("tpoc4_amount"), DataMember(EmitDefaultValue:=False, Name:="TPOC4Amount")> _
        Protected m_TPOC4Amount As String

        <DataField("tpoc4_funding_delayed_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC4FundingDelayedDate")> _
        Protected m_TPOC4FundingDelayedDate As String

        ''' <summary>
        ''' Slot 5 is the last. With the unnumbered first slot, the record carries 15 payment values
        ''' across five slots.
        ''' </summary>
        <DataField("tpoc5_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC5Date")> _
        Protected m_TPOC5Date As String

        <DataField("tpoc5_amount"), DataMember(EmitDefaultValue:=False, Name:="TPOC5Amount")> _
        Protected m_TPOC5Amount As String

        ''' <summary>
        ''' A funding delayed date in slot 5 is written even when slots 2 to 4 are blank.
        ''' </summary>
        <DataField("tpoc5_funding_delayed_date"), DataMember(EmitDefaultValue:=False, Name:="TPOC5FundingDelayedDate")> _
        Protected m_TPOC5FundingDelayedDate As String

        ''' <summary>
        ''' The two InsDateTime members are not strings. Their empty state is switched to and from
        ''' their Nothing state by the serialization callbacks rather than by the string rules.
        ''' </summary>
        <DataField("pcadded_date"), DataMember(EmitDefaultValue:=False, Name:="PCAddedDate")> _
        Protected m_PCAddedDate As InsDateTime

        ''' <summary>
        ''' Handled beside PCAddedDate in each of the three callbacks; another InsDateTime member
        ''' would need its own IsEmpty and IsNothing lines in all three.
        ''' </summary>
        <DataField("last_modified_date"), DataMember(EmitDefaultValue:=False, Name:="LastModifiedDate")> _
        Protected m_LastModifiedDate As InsDateTime

#Region "Properties"
        ''' <summary>
        ''' Every setter below hands its field to the inherited SetFieldValue together with its own
        ''' property name as text. It never assigns the field directly. A new property should do the
        ''' same, and a copied setter needs the name text changed along with the field, or the call
        ''' names the wrong property.
        ''' </summary>
        Public Property MedicareClaimFileId() As IdValue
            Get
                ' The first read creates an IdValue and keeps it, so this getter never returns
                ' Nothing and callers need no Nothing check. Once the field holds that instance it
                ' is no longer Nothing. Reading the property before serializing therefore causes
                ' MedicareClaimFileId to be written even if no id was ever set. An object whose id
                ' was never read or assigned leaves the member out.
                If m_MedicareClaimFileId Is Nothing Then m_MedicareClaimFileId = New IdValue()
                ' Returns the stored reference itself, not a copy, so whatever a caller changes on
                ' the returned IdValue changes this object's key without passing through the
                ' setter.
                Return m_MedicareClaimFileId
            End Get
            Set(ByVal value As IdValue)
                ' If Nothing ends up stored by this setter, the next read of the getter replaces
                ' it with a new IdValue.
                Me.SetFieldValue(of IdValue)(m_MedicareClaimFileId, value, "MedicareClaimFileId", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the stored Integer as is. 0 means either unset or a real zero, and
        ''' nothing here tells the two apart.
        ''' </summary>
        Public Property ClaimControlId() As Integer
            Get
                ' An Integer field starts at 0 in a new object and in one built by the reader, so
                ' this returns 0 until a setter or an input value assigns something else.
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                ' Any Integer, negative values included, reaches SetFieldValue from here; this
                ' class checks no range.
                Me.SetFieldValue(of Integer)(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum() As Integer
            Get
                ' Like ClaimControlId, this Integer is left out of the callbacks, so its value
                ' after a save is whatever it was before.
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                ' A claimant number of 0 passed here becomes an absent member in output; the
                ' reader then supplies 0 again rather than any other value.
                Me.SetFieldValue(of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' <summary>
        ''' String getters return the field untouched, with no conversion of Nothing to "". Callers
        ''' can see Nothing before any read or serialize callback has run, and "" after one has.
        ''' Code that reads these properties should handle both.
        ''' </summary>
        Public Property FileSubmissionDate() As String
            Get
                ' Returns text, not a date. A caller that needs a date must parse it itself and
                ' allow for "" and Nothing as well as whatever format the setter was given.
                Return m_FileSubmissionDate
            End Get
            Set(ByVal value As String)
                ' The setter passes no trimming or blank handling of its own. Spaces are kept
                ' until OnSerializingMethod drops a value made only of spaces.
                Me.SetFieldValue(of String)(m_FileSubmissionDate, value, "FileSubmissionDate", True)
            End Set
        End Property

        Public Property DocumentControlNumber() As String
            Get
                ' Returns the control number as entered. A caller comparing two records decides
                ' for itself whether leading zeros or case matter, since nothing here normalises
                ' them.
                Return m_DocumentControlNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_DocumentControlNumber, value, "DocumentControlNumber", True)
            End Set
        End Property

        Public Property ActionType() As String
            Get
                ' Callers that branch on the action type compare against stored text, and "A" and
                ' "a" both pass through unchanged.
                Return m_ActionType
            End Get
            Set(ByVal value As String)
                ' Any text, including one not used elsewhere in the program, is handed on here;
                ' this class has no list of action values.
                Me.SetFieldValue(of String)(m_ActionType, value, "ActionType", True)
            End Set
        End Property

        Public Property InjuredPartyHICN() As String
            Get
                ' Returns the identifier with any separators it was given; comparing two
                ' identifiers needs both normalised the same way by the caller.
                Return m_InjuredPartyHICN
            End Get
            Set(ByVal value As String)
                ' The identifier is handed on as text, so nothing here strips dashes or spaces
                ' from it before it is stored.
                Me.SetFieldValue(of String)(m_InjuredPartyHICN, value, "InjuredPartyHICN", True)
            End Set
        End Property

        Public Property InjuredPartySSN() As String
            Get
                Return m_InjuredPartySSN
            End Get
            Set(ByVal value As String)
                ' Handed on as text, so an identifier with or without dashes is stored as given
                ' and written in that form.
                Me.SetFieldValue(of String)(m_InjuredPartySSN, value, "InjuredPartySSN", True)
            End Set
        End Property

        Public Property InjuredPartyLastName() As String
            Get
                ' While this object is being written, the callback has set blank name fields to
                ' Nothing, so a read from another thread during a write can see Nothing where ""
                ' was before.
                Return m_InjuredPartyLastName
            End Get
            Set(ByVal value As String)
                ' A whole name typed into this property, comma and all, is stored as one string;
                ' nothing splits part of it into InjuredPartyFirstName.
                Me.SetFieldValue(of String)(m_InjuredPartyLastName, value, "InjuredPartyLastName", True)
            End Set
        End Property

        Public Property InjuredPartyFirstName() As String
            Get
                Return m_InjuredPartyFirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InjuredPartyFirstName, value, "InjuredPartyFirstName", True)
            End Set
        End Property

        Public Property InjuredPartyMiddleInitial() As String
            Get
                ' Returns the stored text whatever its length; callers that need one character
                ' take it themselves.
                Return m_InjuredPartyMiddleInitial
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InjuredPartyMiddleInitial, value, "InjuredPartyMiddleInitial", True)
            End Set
        End Property

        Public Property InjuredPartyGender() As String
            Get
                ' Returns the stored text without mapping it to any fixed set of values.
                Return m_InjuredPartyGender
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InjuredPartyGender, value, "InjuredPartyGender", True)
            End Set
        End Property

        Public Property InjuredPartyBirthDate() As String
            Get
                ' Birth date comes back as text; an age calculation needs the caller to parse it,
                ' and a blank date reads as "" after any round trip.
                Return m_InjuredPartyBirthDate
            End Get
            Set(ByVal value As String)
                ' Any text is accepted as a birth date, including text that would not parse; that
                ' would surface only in a caller that parses it.
                Me.SetFieldValue(of String)(m_InjuredPartyBirthDate, value, "InjuredPartyBirthDate", True)
            End Set
        End Property

        Public Property CMSIncidentDate() As String
            Get
                ' Returns the CMS incident date alone; nothing falls back to IndustryIncidentDate
                ' when this one is blank.
                Return m_CMSIncidentDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_CMSIncidentDate, value, "CMSIncidentDate", True)
            End Set
        End Property

        Public Property IndustryIncidentDate() As String
            Get
                Return m_IndustryIncidentDate
            End Get
            Set(ByVal value As String)
                ' The industry incident date is set on its own; setting it does not copy it into
                ' CMSIncidentDate.
                Me.SetFieldValue(of String)(m_IndustryIncidentDate, value, "IndustryIncidentDate", True)
            End Set
        End Property

        Public Property AllegedCauseofInjury() As String
            Get
                ' VB matches this property name without regard to case, so callers may spell it
                ' with a capital O; the lower-case "of" matters in the DataMember name and in the
                ' string passed to SetFieldValue.
                Return m_AllegedCauseofInjury
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_AllegedCauseofInjury, value, "AllegedCauseofInjury", True)
            End Set
        End Property

        Public Property VenueState() As String
            Get
                ' Returns the state text as stored, without upper-casing.
                Return m_VenueState
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_VenueState, value, "VenueState", True)
            End Set
        End Property

        ''' <summary>
        ''' ICD9 slot properties. Each property name, its name text in SetFieldValue, its field and
        ''' its serialized name carry the same slot number.
        ''' </summary>
        Public Property ICD9DiagnosisCode1() As String
            Get
                ' A caller gathering codes reads each slot by name; there is no indexer or list
                ' over the 19 slots.
                Return m_ICD9DiagnosisCode1
            End Get
            Set(ByVal value As String)
                ' If the slot holds "" or Nothing when the object is written, it is left out of
                ' output and reads "" afterwards, so either one clears a slot for the wire.
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode1, value, "ICD9DiagnosisCode1", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode2() As String
            Get
                Return m_ICD9DiagnosisCode2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode2, value, "ICD9DiagnosisCode2", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode3() As String
            Get
                Return m_ICD9DiagnosisCode3
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode3, value, "ICD9DiagnosisCode3", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode4() As String
            Get
                Return m_ICD9DiagnosisCode4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode4, value, "ICD9DiagnosisCode4", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode5() As String
            Get
                Return m_ICD9DiagnosisCode5
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode5, value, "ICD9DiagnosisCode5", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode6() As String
            Get
                Return m_ICD9DiagnosisCode6
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode6, value, "ICD9DiagnosisCode6", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode7() As String
            Get
                Return m_ICD9DiagnosisCode7
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode7, value, "ICD9DiagnosisCode7", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode8() As String
            Get
                Return m_ICD9DiagnosisCode8
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode8, value, "ICD9DiagnosisCode8", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode9() As String
            Get
                Return m_ICD9DiagnosisCode9
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode9, value, "ICD9DiagnosisCode9", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode10() As String
            Get
                ' Slot 10 is read by its own name; a loop over slots has to build names such as
                ' ICD9DiagnosisCode10 or call each property in turn.
                Return m_ICD9DiagnosisCode10
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode10, value, "ICD9DiagnosisCode10", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode11() As String
            Get
                Return m_ICD9DiagnosisCode11
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode11, value, "ICD9DiagnosisCode11", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode12() As String
            Get
                Return m_ICD9DiagnosisCode12
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode12, value, "ICD9DiagnosisCode12", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode13() As String
            Get
                Return m_ICD9DiagnosisCode13
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode13, value, "ICD9DiagnosisCode13", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode14() As String
            Get
                Return m_ICD9DiagnosisCode14
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode14, value, "ICD9DiagnosisCode14", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode15() As String
            Get
                Return m_ICD9DiagnosisCode15
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode15, value, "ICD9DiagnosisCode15", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode16() As String
            Get
                Return m_ICD9DiagnosisCode16
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode16, value, "ICD9DiagnosisCode16", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode17() As String
            Get
                Return m_ICD9DiagnosisCode17
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode17, value, "ICD9DiagnosisCode17", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode18() As String
            Get
                Return m_ICD9DiagnosisCode18
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode18, value, "ICD9DiagnosisCode18", True)
            End Set
        End Property

        Public Property ICD9DiagnosisCode19() As String
            Get
                ' The last ICD9 slot. A caller reading codes stops here for this set and turns to
                ' the ICD10 properties for the rest.
                Return m_ICD9DiagnosisCode19
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD9DiagnosisCode19, value, "ICD9DiagnosisCode19", True)
            End Set
        End Property

        ''' <summary>
        ''' ICD10 slot properties follow the same numbering rule as the ICD9 set.
        ''' </summary>
        Public Property ICD10DiagnosisCode1() As String
            Get
                ' Reading a code from either set needs the caller to pick the set; no property
                ' here returns the first non-blank code across both.
                Return m_ICD10DiagnosisCode1
            End Get
            Set(ByVal value As String)
                ' Setting an ICD10 code leaves the ICD9 slot with the same number as it was; the
                ' two sets are not kept in step.
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode1, value, "ICD10DiagnosisCode1", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode2() As String
            Get
                Return m_ICD10DiagnosisCode2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode2, value, "ICD10DiagnosisCode2", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode3() As String
            Get
                Return m_ICD10DiagnosisCode3
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode3, value, "ICD10DiagnosisCode3", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode4() As String
            Get
                Return m_ICD10DiagnosisCode4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode4, value, "ICD10DiagnosisCode4", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode5() As String
            Get
                Return m_ICD10DiagnosisCode5
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode5, value, "ICD10DiagnosisCode5", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode6() As String
            Get
                Return m_ICD10DiagnosisCode6
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode6, value, "ICD10DiagnosisCode6", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode7() As String
            Get
                Return m_ICD10DiagnosisCode7
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode7, value, "ICD10DiagnosisCode7", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode8() As String
            Get
                Return m_ICD10DiagnosisCode8
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode8, value, "ICD10DiagnosisCode8", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode9() As String
            Get
                Return m_ICD10DiagnosisCode9
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode9, value, "ICD10DiagnosisCode9", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode10() As String
            Get
                Return m_ICD10DiagnosisCode10
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode10, value, "ICD10DiagnosisCode10", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode11() As String
            Get
                Return m_ICD10DiagnosisCode11
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode11, value, "ICD10DiagnosisCode11", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode12() As String
            Get
                Return m_ICD10DiagnosisCode12
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode12, value, "ICD10DiagnosisCode12", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode13() As String
            Get
                Return m_ICD10DiagnosisCode13
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode13, value, "ICD10DiagnosisCode13", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode14() As String
            Get
                Return m_ICD10DiagnosisCode14
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode14, value, "ICD10DiagnosisCode14", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode15() As String
            Get
                Return m_ICD10DiagnosisCode15
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode15, value, "ICD10DiagnosisCode15", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode16() As String
            Get
                Return m_ICD10DiagnosisCode16
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode16, value, "ICD10DiagnosisCode16", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode17() As String
            Get
                Return m_ICD10DiagnosisCode17
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode17, value, "ICD10DiagnosisCode17", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode18() As String
            Get
                Return m_ICD10DiagnosisCode18
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode18, value, "ICD10DiagnosisCode18", True)
            End Set
        End Property

        Public Property ICD10DiagnosisCode19() As String
            Get
                ' The last ICD10 slot, the 38th code slot on the record counting both sets.
                Return m_ICD10DiagnosisCode19
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ICD10DiagnosisCode19, value, "ICD10DiagnosisCode19", True)
            End Set
        End Property

        Public Property DescriptionOfInjury() As String
            Get
                ' Returns the free text with its line breaks and inner spacing intact; only text
                ' made wholly of white space is replaced before writing.
                Return m_DescriptionOfInjury
            End Get
            Set(ByVal value As String)
                ' Long text is handed on as given; this class sets no length limit on the
                ' description.
                Me.SetFieldValue(of String)(m_DescriptionOfInjury, value, "DescriptionOfInjury", True)
            End Set
        End Property


        Public Property ProductliabilityIndicator() As String
            Get
                ' VB resolves this property name without regard to case, so callers may write it
                ' with a capital L; the lower-case l matters only in the serialized name.
                Return m_ProductliabilityIndicator
            End Get
            Set(ByVal value As String)
                ' The identifiers on this line ignore case in VB, but the string literal does not,
                ' and it keeps the lower-case l of the property name.
                Me.SetFieldValue(of String)(m_ProductliabilityIndicator, value, "ProductliabilityIndicator", True)
            End Set
        End Property

        Public Property ProductGenericName() As String
            Get
                Return m_ProductGenericName
            End Get
            Set(ByVal value As String)
                ' The generic name is set on its own, with no check against ProductBrandName.
                Me.SetFieldValue(of String)(m_ProductGenericName, value, "ProductGenericName", True)
            End Set
        End Property

        Public Property ProductBrandName() As String
            Get
                Return m_ProductBrandName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ProductBrandName, value, "ProductBrandName", True)
            End Set
        End Property

        Public Property ProductManufacturer() As String
            Get
                Return m_ProductManufacturer
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ProductManufacturer, value, "ProductManufacturer", True)
            End Set
        End Property

        Public Property ProductAllegedharm() As String
            Get
                ' Callers can spell this name with a capital H because VB ignores case in
                ' identifiers; the case that reaches the wire is the one in the DataMember name.
                Return m_ProductAllegedharm
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ProductAllegedharm, value, "ProductAllegedharm", True)
            End Set
        End Property


        Public Property SelfInsuredIndicator() As String
            Get
                ' Returns the indicator as text; there is no Boolean view of it, so callers test
                ' the text themselves.
                Return m_SelfInsuredIndicator
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_SelfInsuredIndicator, value, "SelfInsuredIndicator", True)
            End Set
        End Property

        Public Property SelfInsuredType() As String
            Get
                Return m_SelfInsuredType
            End Get
            Set(ByVal value As String)
                ' Setting a type does not set or check SelfInsuredIndicator.
                Me.SetFieldValue(of String)(m_SelfInsuredType, value, "SelfInsuredType", True)
            End Set
        End Property

        Public Property PolicyholderLastName() As String
            Get
                ' Returns the last name as stored; the policyholder and injured party names are
                ' independent members with nothing copying one into the other.
                Return m_PolicyholderLastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_PolicyholderLastName, value, "PolicyholderLastName", True)
            End Set
        End Property

        Public Property PolicyholderFirstName() As String
            Get
                Return m_PolicyholderFirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_PolicyholderFirstName, value, "PolicyholderFirstName", True)
            End Set
        End Property

        Public Property DoingBusinessAsName() As String
            Get
                ' Returns the trade name alone; nothing here falls back to LegalName when it is
                ' blank.
                Return m_DoingBusinessAsName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_DoingBusinessAsName, value, "DoingBusinessAsName", True)
            End Set
        End Property

        Public Property LegalName() As String
            Get
                ' Returns the legal name alone; nothing here falls back to DoingBusinessAsName
                ' when it is blank.
                Return m_LegalName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_LegalName, value, "LegalName", True)
            End Set
        End Property


        Public Property PlanInsuranceType() As String
            Get
                Return m_PlanInsuranceType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_PlanInsuranceType, value, "PlanInsuranceType", True)
            End Set
        End Property

        Public Property FederalTaxIdentificationNumber() As String
            Get
                ' Returns the tax number with any hyphen it was given; a caller that needs digits
                ' only strips them itself.
                Return m_FederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_FederalTaxIdentificationNumber, value, "FederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property OfficeCodeSiteID() As String
            Get
                ' VB lets callers write OfficeCodeSiteId or OfficeCodeSiteID for this property,
                ' since identifier case is ignored; the wire name is fixed by the DataMember
                ' attribute.
                Return m_OfficeCodeSiteID
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_OfficeCodeSiteID, value, "OfficeCodeSiteID", True)
            End Set
        End Property

        Public Property PolicyNumber() As String
            Get
                ' Returns the policy number as text, leading zeros included.
                Return m_PolicyNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_PolicyNumber, value, "PolicyNumber", True)
            End Set
        End Property

        Public Property ClaimNumber() As String
            Get
                ' Returns the claim number text, which is independent of ClaimControlId; looking
                ' one up from the other is outside this class.
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        Public Property PlanContactDepartmentName() As String
            Get
                Return m_PlanContactDepartmentName
            End Get
            Set(ByVal value As String)
                ' The department name is set on its own and need not be paired with a contact
                ' person.
                Me.SetFieldValue(of String)(m_PlanContactDepartmentName, value, "PlanContactDepartmentName", True)
            End Set
        End Property

        Public Property PlanContactLastName() As String
            Get
                Return m_PlanContactLastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_PlanContactLastName, value, "PlanContactLastName", True)
            End Set
        End Property

        Public Property PlanContactFirstName() As String
            Get
                Return m_PlanContactFirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_PlanContactFirstName, value, "PlanContactFirstName", True)
            End Set
        End Property

        Public Property PlanContactPhone() As String
            Get
                ' Returns the phone without its extension; a caller showing both joins
                ' PlanContactPhoneExt itself.
                Return m_PlanContactPhone
            End Get
            Set(ByVal value As String)
                ' A phone with an extension typed into one string is stored whole; nothing moves
                ' the part after the number into PlanContactPhoneExt.
                Me.SetFieldValue(of String)(m_PlanContactPhone, value, "PlanContactPhone", True)
            End Set
        End Property

        Public Property PlanContactPhoneExt() As String
            Get
                Return m_PlanContactPhoneExt
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_PlanContactPhoneExt, value, "PlanContactPhoneExt", True)
            End Set
        End Property


        ''' <summary>
        ''' Returns the amount as stored text. Any numeric use needs parsing by the caller, who must
        ''' allow for "" and Nothing.
        ''' </summary>
        Public Property NoFaultLimitAmount() As String
            Get
                Return m_NoFaultLimitAmount
            End Get
            Set(ByVal value As String)
                ' A text amount with a currency sign or thousands separator is accepted and
                ' written unchanged; parsing is left to readers.
                Me.SetFieldValue(of String)(m_NoFaultLimitAmount, value, "NoFaultLimitAmount", True)
            End Set
        End Property


        ''' <summary>
        ''' The property and member keep the lower-case "e" of the serialized name.
        ''' </summary>
        Public Property NoFaultexhaustDate() As String
            Get
                ' Text date with no link to NoFaultLimitAmount; either can be set without the
                ' other.
                Return m_NoFaultexhaustDate
            End Get
            Set(ByVal value As String)
                ' The string literal keeps the lower-case e; VB ignores case in the identifiers on
                ' this line but not inside the quotes.
                Me.SetFieldValue(of String)(m_NoFaultexhaustDate, value, "NoFaultexhaustDate", True)
            End Set
        End Property

        Public Property InsuredRepresentativeType() As String
            Get
                Return m_InsuredRepresentativeType
            End Get
            Set(ByVal value As String)
                ' The representative type is set on its own; no other representative value depends
                ' on it here.
                Me.SetFieldValue(of String)(m_InsuredRepresentativeType, value, "InsuredRepresentativeType", True)
            End Set
        End Property

        Public Property InsuredRepresentativeLastName() As String
            Get
                Return m_InsuredRepresentativeLastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InsuredRepresentativeLastName, value, "InsuredRepresentativeLastName", True)
            End Set
        End Property

        Public Property InsuredRepresentativeFirstName() As String
            Get
                Return m_InsuredRepresentativeFirstName
            End Get
            Set(ByVal value As String)
                ' First and last names of the insured representative are set separately and never
                ' joined here.
                Me.SetFieldValue(of String)(m_InsuredRepresentativeFirstName, value, "InsuredRepresentativeFirstName", True)
            End Set
        End Property

        Public Property InsuredRepresentativeFirmName() As String
            Get
                Return m_InsuredRepresentativeFirmName
            End Get
            Set(ByVal value As String)
                ' The firm name is handed on without any check against the personal names.
                Me.SetFieldValue(of String)(m_InsuredRepresentativeFirmName, value, "InsuredRepresentativeFirmName", True)
            End Set
        End Property

        Public Property InsuredRepresentativeFederalTaxIdentificationNumber() As String
            Get
                Return m_InsuredRepresentativeFederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                ' The tax number is handed on as text, with any hyphen it holds.
                Me.SetFieldValue(of String)(m_InsuredRepresentativeFederalTaxIdentificationNumber, value, "InsuredRepresentativeFederalTaxIdentificationNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' The property names keep the lower-case "l" in Addressline, matching their fields and
        ''' serialized names.
        ''' </summary>
        Public Property InsuredRepresentativeMailingAddressline1() As String
            Get
                ' Callers may spell this property with a capital L because VB ignores identifier
                ' case; the lower-case l matters inside the DataMember name and the string passed
                ' to SetFieldValue.
                Return m_InsuredRepresentativeMailingAddressline1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InsuredRepresentativeMailingAddressline1, value, "InsuredRepresentativeMailingAddressline1", True)
            End Set
        End Property

        Public Property InsuredRepresentativeMailingAddressline2() As String
            Get
                Return m_InsuredRepresentativeMailingAddressline2
            End Get
            Set(ByVal value As String)
                ' A second line set without a first one stays in the second slot; nothing moves it
                ' up.
                Me.SetFieldValue(of String)(m_InsuredRepresentativeMailingAddressline2, value, "InsuredRepresentativeMailingAddressline2", True)
            End Set
        End Property

        Public Property InsuredRepresentativeCity() As String
            Get
                Return m_InsuredRepresentativeCity
            End Get
            Set(ByVal value As String)
                ' The city is set on its own and is not combined with state or ZIP here.
                Me.SetFieldValue(of String)(m_InsuredRepresentativeCity, value, "InsuredRepresentativeCity", True)
            End Set
        End Property

        Public Property InsuredRepresentativeState() As String
            Get
                Return m_InsuredRepresentativeState
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InsuredRepresentativeState, value, "InsuredRepresentativeState", True)
            End Set
        End Property

        Public Property InsuredRepresentativeZIP() As String
            Get
                ' Returns the ZIP text without the plus-four part; a caller wanting both joins
                ' InsuredRepresentativeZIPPlus4 itself.
                Return m_InsuredRepresentativeZIP
            End Get
            Set(ByVal value As String)
                ' A ZIP with its plus-four part typed into one string, such as "12345-6789", is
                ' stored whole; nothing splits the second part into InsuredRepresentativeZIPPlus4.
                Me.SetFieldValue(of String)(m_InsuredRepresentativeZIP, value, "InsuredRepresentativeZIP", True)
            End Set
        End Property

        Public Property InsuredRepresentativeZIPPlus4() As String
            Get
                Return m_InsuredRepresentativeZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InsuredRepresentativeZIPPlus4, value, "InsuredRepresentativeZIPPlus4", True)
            End Set
        End Property

        Public Property InsuredRepresentativePhone() As String
            Get
                Return m_InsuredRepresentativePhone
            End Get
            Set(ByVal value As String)
                ' A phone with an extension typed into one string is stored whole; nothing moves
                ' the extension into InsuredRepresentativePhoneExt.
                Me.SetFieldValue(of String)(m_InsuredRepresentativePhone, value, "InsuredRepresentativePhone", True)
            End Set
        End Property

        Public Property InsuredRepresentativePhoneExt() As String
            Get
                Return m_InsuredRepresentativePhoneExt
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_InsuredRepresentativePhoneExt, value, "InsuredRepresentativePhoneExt", True)
            End Set
        End Property

        Public Property OngoingMedicalResponsibilityIndicator() As String
            Get
                ' Returns the indicator text only; nothing here reads
                ' OngoingMedicalResponsibilityDate to decide it.
                Return m_OngoingMedicalResponsibilityIndicator
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_OngoingMedicalResponsibilityIndicator, value, "OngoingMedicalResponsibilityIndicator", True)
            End Set
        End Property


        Public Property OngoingMedicalResponsibilityDate() As String
            Get
                Return m_OngoingMedicalResponsibilityDate
            End Get
            Set(ByVal value As String)
                ' The date is set on its own, with the indicator left as it was.
                Me.SetFieldValue(of String)(m_OngoingMedicalResponsibilityDate, value, "OngoingMedicalResponsibilityDate", True)
            End Set
        End Property

        Public Property TPOCDate() As String
            Get
                ' The first slot's date. A caller walking the payment slots reads TPOCDate and
                ' then TPOC2Date to TPOC5Date, since the first name carries no digit.
                Return m_TPOCDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOCDate, value, "TPOCDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The amount is returned as text. Callers that sum payments must parse this and the TPOC2
        ''' to TPOC5 amounts themselves, and must treat "" and Nothing as no value.
        ''' </summary>
        Public Property TPOCAmount() As String
            Get
                Return m_TPOCAmount
            End Get
            Set(ByVal value As String)
                ' An amount of "0" is stored as text and, not being white space, is written as
                ' "0"; zero and blank stay distinct here, which the Integer members cannot manage.
                Me.SetFieldValue(of String)(m_TPOCAmount, value, "TPOCAmount", True)
            End Set
        End Property


        Public Property TPOCFundingDelayedDate() As String
            Get
                ' Returns the funding delayed date of the first slot only.
                Return m_TPOCFundingDelayedDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOCFundingDelayedDate, value, "TPOCFundingDelayedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Beneficiary 1 properties. The other three beneficiaries repeat this set with only the
        ''' digit changed, apart from the EXT spelling on beneficiary 4.
        ''' </summary>
        Public Property Beneficiary1Type() As String
            Get
                ' Returns the type text only; nothing here uses it to choose between the personal
                ' names and Beneficiary1OrgName.
                Return m_Beneficiary1Type
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1Type, value, "Beneficiary1Type", True)
            End Set
        End Property

        Public Property Beneficiary1FederalTaxIdentificationNumber() As String
            Get
                ' Returns the tax number with whatever separators it was given.
                Return m_Beneficiary1FederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1FederalTaxIdentificationNumber, value, "Beneficiary1FederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary1LastName() As String
            Get
                Return m_Beneficiary1LastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1LastName, value, "Beneficiary1LastName", True)
            End Set
        End Property

        Public Property Beneficiary1FirstName() As String
            Get
                ' First and last names of a beneficiary are set and read separately; nothing here
                ' builds a full name.
                Return m_Beneficiary1FirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1FirstName, value, "Beneficiary1FirstName", True)
            End Set
        End Property

        Public Property Beneficiary1MiddleInitial() As String
            Get
                Return m_Beneficiary1MiddleInitial
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1MiddleInitial, value, "Beneficiary1MiddleInitial", True)
            End Set
        End Property

        Public Property Beneficiary1MailingAddress1() As String
            Get
                ' Returns the first mailing line alone; nothing here joins it with
                ' Beneficiary1MailingAddress2.
                Return m_Beneficiary1MailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1MailingAddress1, value, "Beneficiary1MailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary1MailingAddress2() As String
            Get
                Return m_Beneficiary1MailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1MailingAddress2, value, "Beneficiary1MailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary1City() As String
            Get
                Return m_Beneficiary1City
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1City, value, "Beneficiary1City", True)
            End Set
        End Property

        Public Property Beneficiary1State() As String
            Get
                Return m_Beneficiary1State
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1State, value, "Beneficiary1State", True)
            End Set
        End Property

        Public Property Beneficiary1ZIP() As String
            Get
                Return m_Beneficiary1ZIP
            End Get
            Set(ByVal value As String)
                ' The ZIP is stored whole as given; a plus-four part typed into it is not moved
                ' into Beneficiary1ZIPPlus4.
                Me.SetFieldValue(of String)(m_Beneficiary1ZIP, value, "Beneficiary1ZIP", True)
            End Set
        End Property

        Public Property Beneficiary1ZIPPlus4() As String
            Get
                Return m_Beneficiary1ZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1ZIPPlus4, value, "Beneficiary1ZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary1Phone() As String
            Get
                ' Returns the beneficiary's own phone, not the representative's, which lives under
                ' Beneficiary1RepresentativeMailingPhone.
                Return m_Beneficiary1Phone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1Phone, value, "Beneficiary1Phone", True)
            End Set
        End Property

        Public Property Beneficiary1PhoneExt() As String
            Get
                Return m_Beneficiary1PhoneExt
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1PhoneExt, value, "Beneficiary1PhoneExt", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeType() As String
            Get
                ' A representative type can be set with every other representative value blank, or
                ' the reverse; this class does not tie them together.
                Return m_Beneficiary1RepresentativeType
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeType, value, "Beneficiary1RepresentativeType", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeLastName() As String
            Get
                Return m_Beneficiary1RepresentativeLastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeLastName, value, "Beneficiary1RepresentativeLastName", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeFirstName() As String
            Get
                Return m_Beneficiary1RepresentativeFirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeFirstName, value, "Beneficiary1RepresentativeFirstName", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeFirmName() As String
            Get
                Return m_Beneficiary1RepresentativeFirmName
            End Get
            Set(ByVal value As String)
                ' The representative's firm name is handed on with no check against the
                ' representative's personal names.
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeFirmName, value, "Beneficiary1RepresentativeFirmName", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeFederalTaxIdentificationNumber() As String
            Get
                Return m_Beneficiary1RepresentativeFederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeFederalTaxIdentificationNumber, value, "Beneficiary1RepresentativeFederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingAddress1() As String
            Get
                Return m_Beneficiary1RepresentativeMailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingAddress1, value, "Beneficiary1RepresentativeMailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingAddress2() As String
            Get
                Return m_Beneficiary1RepresentativeMailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingAddress2, value, "Beneficiary1RepresentativeMailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingCity() As String
            Get
                ' The property name carries Mailing, matching the column text mailing_city, while
                ' Beneficiary1City for the beneficiary does not.
                Return m_Beneficiary1RepresentativeMailingCity
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingCity, value, "Beneficiary1RepresentativeMailingCity", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingState() As String
            Get
                Return m_Beneficiary1RepresentativeMailingState
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingState, value, "Beneficiary1RepresentativeMailingState", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingZIP() As String
            Get
                Return m_Beneficiary1RepresentativeMailingZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingZIP, value, "Beneficiary1RepresentativeMailingZIP", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingZIPPlus4() As String
            Get
                Return m_Beneficiary1RepresentativeMailingZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingZIPPlus4, value, "Beneficiary1RepresentativeMailingZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingPhone() As String
            Get
                ' The representative phone is reached through a name with Mailing in it, unlike
                ' Beneficiary1Phone.
                Return m_Beneficiary1RepresentativeMailingPhone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingPhone, value, "Beneficiary1RepresentativeMailingPhone", True)
            End Set
        End Property

        Public Property Beneficiary1RepresentativeMailingPhoneExt() As String
            Get
                Return m_Beneficiary1RepresentativeMailingPhoneExt
            End Get
            Set(ByVal value As String)
                ' The string literal ends in Ext; in the fourth block the matching literal ends in
                ' EXT, so copying this setter there means changing the literal as well as the
                ' digit.
                Me.SetFieldValue(of String)(m_Beneficiary1RepresentativeMailingPhoneExt, value, "Beneficiary1RepresentativeMailingPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        ''' Beneficiary 2 properties. They mirror beneficiary 1 with the digit changed in the
        ''' property name, the field and the name text.
        ''' </summary>
        Public Property Beneficiary2Type() As String
            Get
                ' Beneficiary slots are not compacted. Slot 2 can hold values while slot 1 is
                ' blank, and a reader then sees slot 1 as empty strings after a round trip.
                Return m_Beneficiary2Type
            End Get
            Set(ByVal value As String)
                ' Setting a value in slot 2 leaves slot 1 untouched; nothing moves values between
                ' slots.
                Me.SetFieldValue(of String)(m_Beneficiary2Type, value, "Beneficiary2Type", True)
            End Set
        End Property

        Public Property Beneficiary2FederalTaxIdentificationNumber() As String
            Get
                Return m_Beneficiary2FederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2FederalTaxIdentificationNumber, value, "Beneficiary2FederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary2LastName() As String
            Get
                ' Returns the second beneficiary's last name; the slot number in the property name
                ' is the only thing that selects the beneficiary.
                Return m_Beneficiary2LastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2LastName, value, "Beneficiary2LastName", True)
            End Set
        End Property

        Public Property Beneficiary2FirstName() As String
            Get
                Return m_Beneficiary2FirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2FirstName, value, "Beneficiary2FirstName", True)
            End Set
        End Property

        Public Property Beneficiary2MiddleInitial() As String
            Get
                Return m_Beneficiary2MiddleInitial
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2MiddleInitial, value, "Beneficiary2MiddleInitial", True)
            End Set
        End Property

        Public Property Beneficiary2MailingAddress1() As String
            Get
                Return m_Beneficiary2MailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2MailingAddress1, value, "Beneficiary2MailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary2MailingAddress2() As String
            Get
                Return m_Beneficiary2MailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2MailingAddress2, value, "Beneficiary2MailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary2City() As String
            Get
                Return m_Beneficiary2City
            End Get
            Set(ByVal value As String)
                ' The beneficiary's own city, with no Mailing in its name, as in the first block.
                Me.SetFieldValue(of String)(m_Beneficiary2City, value, "Beneficiary2City", True)
            End Set
        End Property

        Public Property Beneficiary2State() As String
            Get
                Return m_Beneficiary2State
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2State, value, "Beneficiary2State", True)
            End Set
        End Property

        Public Property Beneficiary2ZIP() As String
            Get
                Return m_Beneficiary2ZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2ZIP, value, "Beneficiary2ZIP", True)
            End Set
        End Property

        Public Property Beneficiary2ZIPPlus4() As String
            Get
                Return m_Beneficiary2ZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2ZIPPlus4, value, "Beneficiary2ZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary2Phone() As String
            Get
                Return m_Beneficiary2Phone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2Phone, value, "Beneficiary2Phone", True)
            End Set
        End Property

        Public Property Beneficiary2PhoneExt() As String
            Get
                Return m_Beneficiary2PhoneExt
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2PhoneExt, value, "Beneficiary2PhoneExt", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeType() As String
            Get
                Return m_Beneficiary2RepresentativeType
            End Get
            Set(ByVal value As String)
                ' Start of the second representative's properties, in the same order as the first
                ' block's.
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeType, value, "Beneficiary2RepresentativeType", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeLastName() As String
            Get
                Return m_Beneficiary2RepresentativeLastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeLastName, value, "Beneficiary2RepresentativeLastName", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeFirstName() As String
            Get
                Return m_Beneficiary2RepresentativeFirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeFirstName, value, "Beneficiary2RepresentativeFirstName", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeFirmName() As String
            Get
                Return m_Beneficiary2RepresentativeFirmName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeFirmName, value, "Beneficiary2RepresentativeFirmName", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeFederalTaxIdentificationNumber() As String
            Get
                Return m_Beneficiary2RepresentativeFederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeFederalTaxIdentificationNumber, value, "Beneficiary2RepresentativeFederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingAddress1() As String
            Get
                Return m_Beneficiary2RepresentativeMailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingAddress1, value, "Beneficiary2RepresentativeMailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingAddress2() As String
            Get
                Return m_Beneficiary2RepresentativeMailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingAddress2, value, "Beneficiary2RepresentativeMailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingCity() As String
            Get
                Return m_Beneficiary2RepresentativeMailingCity
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingCity, value, "Beneficiary2RepresentativeMailingCity", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingState() As String
            Get
                Return m_Beneficiary2RepresentativeMailingState
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingState, value, "Beneficiary2RepresentativeMailingState", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingZIP() As String
            Get
                Return m_Beneficiary2RepresentativeMailingZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingZIP, value, "Beneficiary2RepresentativeMailingZIP", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingZIPPlus4() As String
            Get
                Return m_Beneficiary2RepresentativeMailingZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingZIPPlus4, value, "Beneficiary2RepresentativeMailingZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingPhone() As String
            Get
                Return m_Beneficiary2RepresentativeMailingPhone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingPhone, value, "Beneficiary2RepresentativeMailingPhone", True)
            End Set
        End Property

        Public Property Beneficiary2RepresentativeMailingPhoneExt() As String
            Get
                Return m_Beneficiary2RepresentativeMailingPhoneExt
            End Get
            Set(ByVal value As String)
                ' The Ext literal matches beneficiaries 1 and 3.
                Me.SetFieldValue(of String)(m_Beneficiary2RepresentativeMailingPhoneExt, value, "Beneficiary2RepresentativeMailingPhoneExt", True)
            End Set
        End Property

        ''' <summary>
        ''' Beneficiary 3 properties. They mirror beneficiary 1 with the digit changed throughout.
        ''' </summary>
        Public Property Beneficiary3Type() As String
            Get
                ' Third beneficiary, read and set the same way as the first two; its values are
                ' independent of theirs.
                Return m_Beneficiary3Type
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3Type, value, "Beneficiary3Type", True)
            End Set
        End Property

        Public Property Beneficiary3FederalTaxIdentificationNumber() As String
            Get
                Return m_Beneficiary3FederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3FederalTaxIdentificationNumber, value, "Beneficiary3FederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary3LastName() As String
            Get
                Return m_Beneficiary3LastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3LastName, value, "Beneficiary3LastName", True)
            End Set
        End Property

        Public Property Beneficiary3FirstName() As String
            Get
                Return m_Beneficiary3FirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3FirstName, value, "Beneficiary3FirstName", True)
            End Set
        End Property

        Public Property Beneficiary3MiddleInitial() As String
            Get
                Return m_Beneficiary3MiddleInitial
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3MiddleInitial, value, "Beneficiary3MiddleInitial", True)
            End Set
        End Property

        Public Property Beneficiary3MailingAddress1() As String
            Get
                Return m_Beneficiary3MailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3MailingAddress1, value, "Beneficiary3MailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary3MailingAddress2() As String
            Get
                Return m_Beneficiary3MailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3MailingAddress2, value, "Beneficiary3MailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary3City() As String
            Get
                Return m_Beneficiary3City
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3City, value, "Beneficiary3City", True)
            End Set
        End Property

        Public Property Beneficiary3State() As String
            Get
                Return m_Beneficiary3State
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3State, value, "Beneficiary3State", True)
            End Set
        End Property

        Public Property Beneficiary3ZIP() As String
            Get
                Return m_Beneficiary3ZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3ZIP, value, "Beneficiary3ZIP", True)
            End Set
        End Property

        Public Property Beneficiary3ZIPPlus4() As String
            Get
                Return m_Beneficiary3ZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3ZIPPlus4, value, "Beneficiary3ZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary3Phone() As String
            Get
                Return m_Beneficiary3Phone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3Phone, value, "Beneficiary3Phone", True)
            End Set
        End Property

        Public Property Beneficiary3PhoneExt() As String
            Get
                Return m_Beneficiary3PhoneExt
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3PhoneExt, value, "Beneficiary3PhoneExt", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeType() As String
            Get
                Return m_Beneficiary3RepresentativeType
            End Get
            Set(ByVal value As String)
                ' Start of the third representative's properties.
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeType, value, "Beneficiary3RepresentativeType", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeLastName() As String
            Get
                Return m_Beneficiary3RepresentativeLastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeLastName, value, "Beneficiary3RepresentativeLastName", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeFirstName() As String
            Get
                Return m_Beneficiary3RepresentativeFirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeFirstName, value, "Beneficiary3RepresentativeFirstName", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeFirmName() As String
            Get
                Return m_Beneficiary3RepresentativeFirmName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeFirmName, value, "Beneficiary3RepresentativeFirmName", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeFederalTaxIdentificationNumber() As String
            Get
                Return m_Beneficiary3RepresentativeFederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeFederalTaxIdentificationNumber, value, "Beneficiary3RepresentativeFederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingAddress1() As String
            Get
                Return m_Beneficiary3RepresentativeMailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingAddress1, value, "Beneficiary3RepresentativeMailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingAddress2() As String
            Get
                Return m_Beneficiary3RepresentativeMailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingAddress2, value, "Beneficiary3RepresentativeMailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingCity() As String
            Get
                Return m_Beneficiary3RepresentativeMailingCity
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingCity, value, "Beneficiary3RepresentativeMailingCity", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingState() As String
            Get
                Return m_Beneficiary3RepresentativeMailingState
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingState, value, "Beneficiary3RepresentativeMailingState", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingZIP() As String
            Get
                Return m_Beneficiary3RepresentativeMailingZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingZIP, value, "Beneficiary3RepresentativeMailingZIP", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingZIPPlus4() As String
            Get
                Return m_Beneficiary3RepresentativeMailingZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingZIPPlus4, value, "Beneficiary3RepresentativeMailingZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingPhone() As String
            Get
                Return m_Beneficiary3RepresentativeMailingPhone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingPhone, value, "Beneficiary3RepresentativeMailingPhone", True)
            End Set
        End Property

        Public Property Beneficiary3RepresentativeMailingPhoneExt() As String
            Get
                Return m_Beneficiary3RepresentativeMailingPhoneExt
            End Get
            Set(ByVal value As String)
                ' Last property of the third block, with the Ext spelling of blocks 1 to 3.
                Me.SetFieldValue(of String)(m_Beneficiary3RepresentativeMailingPhoneExt, value, "Beneficiary3RepresentativeMailingPhoneExt", True)
            End Set
        End Property


        ''' <summary>
        ''' Beneficiary 4 properties. They mirror beneficiary 1 except for the EXT spelling on the
        ''' last one.
        ''' </summary>
        Public Property Beneficiary4Type() As String
            Get
                ' Fourth and last beneficiary slot; there is no fifth slot anywhere in this class.
                Return m_Beneficiary4Type
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4Type, value, "Beneficiary4Type", True)
            End Set
        End Property

        Public Property Beneficiary4FederalTaxIdentificationNumber() As String
            Get
                Return m_Beneficiary4FederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4FederalTaxIdentificationNumber, value, "Beneficiary4FederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary4LastName() As String
            Get
                Return m_Beneficiary4LastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4LastName, value, "Beneficiary4LastName", True)
            End Set
        End Property

        Public Property Beneficiary4FirstName() As String
            Get
                Return m_Beneficiary4FirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4FirstName, value, "Beneficiary4FirstName", True)
            End Set
        End Property

        Public Property Beneficiary4MiddleInitial() As String
            Get
                Return m_Beneficiary4MiddleInitial
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4MiddleInitial, value, "Beneficiary4MiddleInitial", True)
            End Set
        End Property

        Public Property Beneficiary4MailingAddress1() As String
            Get
                Return m_Beneficiary4MailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4MailingAddress1, value, "Beneficiary4MailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary4MailingAddress2() As String
            Get
                Return m_Beneficiary4MailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4MailingAddress2, value, "Beneficiary4MailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary4City() As String
            Get
                Return m_Beneficiary4City
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4City, value, "Beneficiary4City", True)
            End Set
        End Property

        Public Property Beneficiary4State() As String
            Get
                Return m_Beneficiary4State
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4State, value, "Beneficiary4State", True)
            End Set
        End Property

        Public Property Beneficiary4ZIP() As String
            Get
                Return m_Beneficiary4ZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4ZIP, value, "Beneficiary4ZIP", True)
            End Set
        End Property

        Public Property Beneficiary4ZIPPlus4() As String
            Get
                Return m_Beneficiary4ZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4ZIPPlus4, value, "Beneficiary4ZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary4Phone() As String
            Get
                Return m_Beneficiary4Phone
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4Phone, value, "Beneficiary4Phone", True)
            End Set
        End Property

        Public Property Beneficiary4PhoneExt() As String
            Get
                Return m_Beneficiary4PhoneExt
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4PhoneExt, value, "Beneficiary4PhoneExt", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeType() As String
            Get
                Return m_Beneficiary4RepresentativeType
            End Get
            Set(ByVal value As String)
                ' Start of the fourth representative's properties, matching the first block apart
                ' from the final extension's spelling.
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeType, value, "Beneficiary4RepresentativeType", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeLastName() As String
            Get
                Return m_Beneficiary4RepresentativeLastName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeLastName, value, "Beneficiary4RepresentativeLastName", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeFirstName() As String
            Get
                Return m_Beneficiary4RepresentativeFirstName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeFirstName, value, "Beneficiary4RepresentativeFirstName", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeFirmName() As String
            Get
                Return m_Beneficiary4RepresentativeFirmName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeFirmName, value, "Beneficiary4RepresentativeFirmName", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeFederalTaxIdentificationNumber() As String
            Get
                Return m_Beneficiary4RepresentativeFederalTaxIdentificationNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeFederalTaxIdentificationNumber, value, "Beneficiary4RepresentativeFederalTaxIdentificationNumber", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeMailingAddress1() As String
            Get
                Return m_Beneficiary4RepresentativeMailingAddress1
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingAddress1, value, "Beneficiary4RepresentativeMailingAddress1", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeMailingAddress2() As String
            Get
                Return m_Beneficiary4RepresentativeMailingAddress2
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingAddress2, value, "Beneficiary4RepresentativeMailingAddress2", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeMailingCity() As String
            Get
                Return m_Beneficiary4RepresentativeMailingCity
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingCity, value, "Beneficiary4RepresentativeMailingCity", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeMailingState() As String
            Get
                Return m_Beneficiary4RepresentativeMailingState
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingState, value, "Beneficiary4RepresentativeMailingState", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeMailingZIP() As String
            Get
                Return m_Beneficiary4RepresentativeMailingZIP
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingZIP, value, "Beneficiary4RepresentativeMailingZIP", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeMailingZIPPlus4() As String
            Get
                Return m_Beneficiary4RepresentativeMailingZIPPlus4
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingZIPPlus4, value, "Beneficiary4RepresentativeMailingZIPPlus4", True)
            End Set
        End Property

        Public Property Beneficiary4RepresentativeMailingPhone() As String
            Get
                Return m_Beneficiary4RepresentativeMailingPhone
            End Get
            Set(ByVal value As String)
                ' The phone property keeps the ordinary case; the EXT spelling starts with the
                ' next property.
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingPhone, value, "Beneficiary4RepresentativeMailingPhone", True)
            End Set
        End Property

        ''' <summary>
        ''' The property name keeps the EXT spelling of its field and member, and the name string
        ''' passed to SetFieldValue uses the same spelling.
        ''' </summary>
        Public Property Beneficiary4RepresentativeMailingPhoneEXT() As String
            Get
                ' VB matches this name without regard to case, so code spelling it PhoneExt still
                ' compiles against this property; the EXT case matters in the DataMember name and
                ' in the string literal in the setter.
                Return m_Beneficiary4RepresentativeMailingPhoneEXT
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4RepresentativeMailingPhoneEXT, value, "Beneficiary4RepresentativeMailingPhoneEXT", True)
            End Set
        End Property

        ''' <summary>
        ''' The organisation name properties for all four beneficiaries are grouped here, matching
        ''' where their fields are declared.
        ''' </summary>
        Public Property Beneficiary1OrgName() As String
            Get
                ' Returns the organisation name on its own; this class applies no precedence
                ' between it and the personal names of the same beneficiary.
                Return m_Beneficiary1OrgName
            End Get
            Set(ByVal value As String)
                ' Setting an organisation name does not clear Beneficiary1LastName or
                ' Beneficiary1FirstName; both kinds are written if both hold text.
                Me.SetFieldValue(of String)(m_Beneficiary1OrgName, value, "Beneficiary1OrgName", True)
            End Set
        End Property

        Public Property Beneficiary2OrgName() As String
            Get
                ' The second beneficiary's organisation name, declared with the others after the
                ' fourth block rather than inside its own block.
                Return m_Beneficiary2OrgName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary2OrgName, value, "Beneficiary2OrgName", True)
            End Set
        End Property

        Public Property Beneficiary3OrgName() As String
            Get
                Return m_Beneficiary3OrgName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary3OrgName, value, "Beneficiary3OrgName", True)
            End Set
        End Property

        Public Property Beneficiary4OrgName() As String
            Get
                Return m_Beneficiary4OrgName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_Beneficiary4OrgName, value, "Beneficiary4OrgName", True)
            End Set
        End Property

        ''' <summary>
        ''' Payment slot 2 to 5 properties. Each slot's digit must match across the property name,
        ''' field, name text and serialized name.
        ''' </summary>
        Public Property TPOC2Date() As String
            Get
                Return m_TPOC2Date
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC2Date, value, "TPOC2Date", True)
            End Set
        End Property

        Public Property TPOC2Amount() As String
            Get
                ' The second amount as text. Adding it to TPOCAmount needs both parsed, and ""
                ' after a round trip means no amount was written for this slot.
                Return m_TPOC2Amount
            End Get
            Set(ByVal value As String)
                ' Any text is accepted as an amount, including one that does not parse as a
                ' number.
                Me.SetFieldValue(of String)(m_TPOC2Amount, value, "TPOC2Amount", True)
            End Set
        End Property

        Public Property TPOC2FundingDelayedDate() As String
            Get
                Return m_TPOC2FundingDelayedDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC2FundingDelayedDate, value, "TPOC2FundingDelayedDate", True)
            End Set
        End Property

        Public Property TPOC3Date() As String
            Get
                Return m_TPOC3Date
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC3Date, value, "TPOC3Date", True)
            End Set
        End Property

        Public Property TPOC3Amount() As String
            Get
                ' The third slot's amount, independent of the first two.
                Return m_TPOC3Amount
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC3Amount, value, "TPOC3Amount", True)
            End Set
        End Property

        Public Property TPOC3FundingDelayedDate() As String
            Get
                Return m_TPOC3FundingDelayedDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC3FundingDelayedDate, value, "TPOC3FundingDelayedDate", True)
            End Set
        End Property

        Public Property TPOC4Date() As String
            Get
                Return m_TPOC4Date
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC4Date, value, "TPOC4Date", True)
            End Set
        End Property

        Public Property TPOC4Amount() As String
            Get
                Return m_TPOC4Amount
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC4Amount, value, "TPOC4Amount", True)
            End Set
        End Property

        Public Property TPOC4FundingDelayedDate() As String
            Get
                Return m_TPOC4FundingDelayedDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC4FundingDelayedDate, value, "TPOC4FundingDelayedDate", True)
            End Set
        End Property

        Public Property TPOC5Date() As String
            Get
                Return m_TPOC5Date
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC5Date, value, "TPOC5Date", True)
            End Set
        End Property

        Public Property TPOC5Amount() As String
            Get
                ' The last slot's amount; five text amounts in all need parsing before any total.
                Return m_TPOC5Amount
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC5Amount, value, "TPOC5Amount", True)
            End Set
        End Property

        Public Property TPOC5FundingDelayedDate() As String
            Get
                Return m_TPOC5FundingDelayedDate
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(of String)(m_TPOC5FundingDelayedDate, value, "TPOC5FundingDelayedDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns the InsDateTime field as stored, with no switch between its empty and Nothing
        ''' states. That switch happens only in the serialization callbacks.
        ''' </summary>
        Public Property PCAddedDate() As InsDateTime
            Get
                ' Returns the InsDateTime instance the field holds; reading it does not switch it
                ' between its states.
                Return m_PCAddedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' The date is handed on as an InsDateTime; this setter does not switch it between
                ' its empty and Nothing states.
                Me.SetFieldValue(of InsDateTime)(m_PCAddedDate, value, "PCAddedDate", True)
            End Set
        End Property

        Public Property LastModifiedDate() As InsDateTime
            Get
                ' Returns the last modified date as stored; nothing in this class sets it when
                ' another member changes.
                Return m_LastModifiedDate
            End Get
            Set(ByVal value As InsDateTime)
                Me.SetFieldValue(of InsDateTime)(m_LastModifiedDate, value, "LastModifiedDate", True)
            End Set
        End Property

#End Region

#Region "Serialization"

        ''' <summary>
        ''' Runs just before this object is written. EmitDefaultValue False leaves a member out only
        ''' when it holds its type's default. For String that default is Nothing, not the empty
        ''' string. So this callback turns blank text into Nothing, and blank text is then omitted
        ''' instead of written as an empty value. It changes the live object, not a copy: the listed
        ''' fields stay Nothing until OnSerializedMethod puts empty strings back. A type may mark
        ''' only one method with each serialization callback attribute. The method must take a
        ''' single StreamingContext and return nothing, so any further pre-write handling belongs in
        ''' this method. Friend access is enough because the serializer finds the method by its
        ''' attribute.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' The test is IsNullOrWhiteSpace, not IsNullOrEmpty, so a value of only spaces or tabs
            ' is dropped as well as "". For example, InjuredPartyMiddleInitial = " " becomes
            ' Nothing here and is not written. OnSerializedMethod then turns it into "". After a
            ' save or send, the spaces are gone from this object as well as from the output.
            If String.IsNullOrWhiteSpace(m_FileSubmissionDate) Then m_FileSubmissionDate = Nothing
            ' Each line tests and clears one field on its own, so the order of lines does not
            ' change the outcome; the order only keeps the three lists easy to compare.
            If String.IsNullOrWhiteSpace(m_DocumentControlNumber) Then m_DocumentControlNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ActionType) Then m_ActionType = Nothing
            If String.IsNullOrWhiteSpace(m_InjuredPartyHICN) Then m_InjuredPartyHICN = Nothing
            ' An identifier of only spaces is cleared here, while one with a dash and digits is
            ' kept untouched.
            If String.IsNullOrWhiteSpace(m_InjuredPartySSN) Then m_InjuredPartySSN = Nothing
            If String.IsNullOrWhiteSpace(m_InjuredPartyLastName) Then m_InjuredPartyLastName = Nothing
            If String.IsNullOrWhiteSpace(m_InjuredPartyFirstName) Then m_InjuredPartyFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_InjuredPartyMiddleInitial) Then m_InjuredPartyMiddleInitial = Nothing
            If String.IsNullOrWhiteSpace(m_InjuredPartyGender) Then m_InjuredPartyGender = Nothing
            ' A birth date of "" and one that is a lone tab both become Nothing here and reach the
            ' reader as "".
            If String.IsNullOrWhiteSpace(m_InjuredPartyBirthDate) Then m_InjuredPartyBirthDate = Nothing
            If String.IsNullOrWhiteSpace(m_CMSIncidentDate) Then m_CMSIncidentDate = Nothing
            If String.IsNullOrWhiteSpace(m_IndustryIncidentDate) Then m_IndustryIncidentDate = Nothing
            If String.IsNullOrWhiteSpace(m_AllegedCauseofInjury) Then m_AllegedCauseofInjury = Nothing
            ' A venue state of "  " becomes Nothing and is left out of output.
            If String.IsNullOrWhiteSpace(m_VenueState) Then m_VenueState = Nothing
            ' The ICD9 slots in this list run 1 to 19 in order. The same entries appear in the two
            ' later callbacks.
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode1) Then m_ICD9DiagnosisCode1 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode2) Then m_ICD9DiagnosisCode2 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode3) Then m_ICD9DiagnosisCode3 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode4) Then m_ICD9DiagnosisCode4 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode5) Then m_ICD9DiagnosisCode5 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode6) Then m_ICD9DiagnosisCode6 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode7) Then m_ICD9DiagnosisCode7 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode8) Then m_ICD9DiagnosisCode8 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode9) Then m_ICD9DiagnosisCode9 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode10) Then m_ICD9DiagnosisCode10 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode11) Then m_ICD9DiagnosisCode11 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode12) Then m_ICD9DiagnosisCode12 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode13) Then m_ICD9DiagnosisCode13 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode14) Then m_ICD9DiagnosisCode14 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode15) Then m_ICD9DiagnosisCode15 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode16) Then m_ICD9DiagnosisCode16 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode17) Then m_ICD9DiagnosisCode17 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode18) Then m_ICD9DiagnosisCode18 = Nothing
            ' Each ICD9 slot is tested on its own. A record with codes in slots 1 and 3 writes
            ' those two members and leaves out slot 2 and slots 4 to 19.
            If String.IsNullOrWhiteSpace(m_ICD9DiagnosisCode19) Then m_ICD9DiagnosisCode19 = Nothing
            ' The ICD10 slots follow the ICD9 slots here, matching declaration order rather than
            ' the written order, in which ICD10 members come first.
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode1) Then m_ICD10DiagnosisCode1 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode2) Then m_ICD10DiagnosisCode2 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode3) Then m_ICD10DiagnosisCode3 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode4) Then m_ICD10DiagnosisCode4 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode5) Then m_ICD10DiagnosisCode5 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode6) Then m_ICD10DiagnosisCode6 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode7) Then m_ICD10DiagnosisCode7 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode8) Then m_ICD10DiagnosisCode8 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode9) Then m_ICD10DiagnosisCode9 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode10) Then m_ICD10DiagnosisCode10 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode11) Then m_ICD10DiagnosisCode11 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode12) Then m_ICD10DiagnosisCode12 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode13) Then m_ICD10DiagnosisCode13 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode14) Then m_ICD10DiagnosisCode14 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode15) Then m_ICD10DiagnosisCode15 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode16) Then m_ICD10DiagnosisCode16 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode17) Then m_ICD10DiagnosisCode17 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode18) Then m_ICD10DiagnosisCode18 = Nothing
            If String.IsNullOrWhiteSpace(m_ICD10DiagnosisCode19) Then m_ICD10DiagnosisCode19 = Nothing
            ' Text made only of line breaks, such as a lone carriage return and line feed, counts
            ' as white space and is cleared; text with any other character is kept whole, inner
            ' and trailing line breaks included.
            If String.IsNullOrWhiteSpace(m_DescriptionOfInjury) Then m_DescriptionOfInjury = Nothing
            ' VB matches identifiers without regard to case, so this line refers to the same field
            ' whatever the case of the l; the case that reaches the wire comes from the DataMember
            ' name alone.
            If String.IsNullOrWhiteSpace(m_ProductliabilityIndicator) Then m_ProductliabilityIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_ProductGenericName) Then m_ProductGenericName = Nothing
            If String.IsNullOrWhiteSpace(m_ProductBrandName) Then m_ProductBrandName = Nothing
            If String.IsNullOrWhiteSpace(m_ProductManufacturer) Then m_ProductManufacturer = Nothing
            If String.IsNullOrWhiteSpace(m_ProductAllegedharm) Then m_ProductAllegedharm = Nothing
            ' An indicator of "N" is not white space and is written; only blank indicators are
            ' dropped, so "N" and blank stay distinct in output.
            If String.IsNullOrWhiteSpace(m_SelfInsuredIndicator) Then m_SelfInsuredIndicator = Nothing
            If String.IsNullOrWhiteSpace(m_SelfInsuredType) Then m_SelfInsuredType = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderLastName) Then m_PolicyholderLastName = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyholderFirstName) Then m_PolicyholderFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_DoingBusinessAsName) Then m_DoingBusinessAsName = Nothing
            If String.IsNullOrWhiteSpace(m_LegalName) Then m_LegalName = Nothing
            If String.IsNullOrWhiteSpace(m_PlanInsuranceType) Then m_PlanInsuranceType = Nothing
            ' A tax number with a hyphen is not white space and keeps its hyphen; only a blank
            ' value is cleared.
            If String.IsNullOrWhiteSpace(m_FederalTaxIdentificationNumber) Then m_FederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_OfficeCodeSiteID) Then m_OfficeCodeSiteID = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_PlanContactDepartmentName) Then m_PlanContactDepartmentName = Nothing
            If String.IsNullOrWhiteSpace(m_PlanContactLastName) Then m_PlanContactLastName = Nothing
            If String.IsNullOrWhiteSpace(m_PlanContactFirstName) Then m_PlanContactFirstName = Nothing
            ' Phone and extension are tested separately, so a blank phone is dropped while a
            ' non-blank extension is still written.
            If String.IsNullOrWhiteSpace(m_PlanContactPhone) Then m_PlanContactPhone = Nothing
            If String.IsNullOrWhiteSpace(m_PlanContactPhoneExt) Then m_PlanContactPhoneExt = Nothing
            ' Amounts are cleared on the same rule as names. An amount of only spaces is dropped,
            ' and no numeric check is made.
            If String.IsNullOrWhiteSpace(m_NoFaultLimitAmount) Then m_NoFaultLimitAmount = Nothing
            If String.IsNullOrWhiteSpace(m_NoFaultexhaustDate) Then m_NoFaultexhaustDate = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeType) Then m_InsuredRepresentativeType = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeLastName) Then m_InsuredRepresentativeLastName = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeFirstName) Then m_InsuredRepresentativeFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeFirmName) Then m_InsuredRepresentativeFirmName = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeFederalTaxIdentificationNumber) Then m_InsuredRepresentativeFederalTaxIdentificationNumber = Nothing
            ' A blank first line is dropped even when the second line holds text; nothing moves
            ' the second line up.
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeMailingAddressline1) Then m_InsuredRepresentativeMailingAddressline1 = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeMailingAddressline2) Then m_InsuredRepresentativeMailingAddressline2 = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeCity) Then m_InsuredRepresentativeCity = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeState) Then m_InsuredRepresentativeState = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeZIP) Then m_InsuredRepresentativeZIP = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativeZIPPlus4) Then m_InsuredRepresentativeZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativePhone) Then m_InsuredRepresentativePhone = Nothing
            If String.IsNullOrWhiteSpace(m_InsuredRepresentativePhoneExt) Then m_InsuredRepresentativePhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_OngoingMedicalResponsibilityIndicator) Then m_OngoingMedicalResponsibilityIndicator = Nothing
            ' The date is cleared on its own test, whatever the indicator on the line above holds.
            If String.IsNullOrWhiteSpace(m_OngoingMedicalResponsibilityDate) Then m_OngoingMedicalResponsibilityDate = Nothing
            ' The first payment slot's three values are listed here, and slots 2 to 5 come at the
            ' end of the list.
            If String.IsNullOrWhiteSpace(m_TPOCDate) Then m_TPOCDate = Nothing
            If String.IsNullOrWhiteSpace(m_TPOCAmount) Then m_TPOCAmount = Nothing
            If String.IsNullOrWhiteSpace(m_TPOCFundingDelayedDate) Then m_TPOCFundingDelayedDate = Nothing
            ' Each beneficiary block is listed with its fields in declaration order. The
            ' organisation names follow after beneficiary 4, matching their declarations.
            If String.IsNullOrWhiteSpace(m_Beneficiary1Type) Then m_Beneficiary1Type = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1FederalTaxIdentificationNumber) Then m_Beneficiary1FederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1LastName) Then m_Beneficiary1LastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1FirstName) Then m_Beneficiary1FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1MiddleInitial) Then m_Beneficiary1MiddleInitial = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1MailingAddress1) Then m_Beneficiary1MailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1MailingAddress2) Then m_Beneficiary1MailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1City) Then m_Beneficiary1City = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1State) Then m_Beneficiary1State = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1ZIP) Then m_Beneficiary1ZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1ZIPPlus4) Then m_Beneficiary1ZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1Phone) Then m_Beneficiary1Phone = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1PhoneExt) Then m_Beneficiary1PhoneExt = Nothing
            ' The representative sub-block is cleared field by field like the beneficiary's own
            ' values; a sub-block left fully blank adds no members to output.
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeType) Then m_Beneficiary1RepresentativeType = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeLastName) Then m_Beneficiary1RepresentativeLastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeFirstName) Then m_Beneficiary1RepresentativeFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeFirmName) Then m_Beneficiary1RepresentativeFirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeFederalTaxIdentificationNumber) Then m_Beneficiary1RepresentativeFederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingAddress1) Then m_Beneficiary1RepresentativeMailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingAddress2) Then m_Beneficiary1RepresentativeMailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingCity) Then m_Beneficiary1RepresentativeMailingCity = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingState) Then m_Beneficiary1RepresentativeMailingState = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingZIP) Then m_Beneficiary1RepresentativeMailingZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingZIPPlus4) Then m_Beneficiary1RepresentativeMailingZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingPhone) Then m_Beneficiary1RepresentativeMailingPhone = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary1RepresentativeMailingPhoneExt) Then m_Beneficiary1RepresentativeMailingPhoneExt = Nothing
            ' From here the second block repeats the first block's 26 lines with the digit
            ' changed; a field added to one block belongs in each of the four blocks for the lists
            ' to stay parallel.
            If String.IsNullOrWhiteSpace(m_Beneficiary2Type) Then m_Beneficiary2Type = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2FederalTaxIdentificationNumber) Then m_Beneficiary2FederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2LastName) Then m_Beneficiary2LastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2FirstName) Then m_Beneficiary2FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2MiddleInitial) Then m_Beneficiary2MiddleInitial = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2MailingAddress1) Then m_Beneficiary2MailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2MailingAddress2) Then m_Beneficiary2MailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2City) Then m_Beneficiary2City = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2State) Then m_Beneficiary2State = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2ZIP) Then m_Beneficiary2ZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2ZIPPlus4) Then m_Beneficiary2ZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2Phone) Then m_Beneficiary2Phone = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2PhoneExt) Then m_Beneficiary2PhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeType) Then m_Beneficiary2RepresentativeType = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeLastName) Then m_Beneficiary2RepresentativeLastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeFirstName) Then m_Beneficiary2RepresentativeFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeFirmName) Then m_Beneficiary2RepresentativeFirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeFederalTaxIdentificationNumber) Then m_Beneficiary2RepresentativeFederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingAddress1) Then m_Beneficiary2RepresentativeMailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingAddress2) Then m_Beneficiary2RepresentativeMailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingCity) Then m_Beneficiary2RepresentativeMailingCity = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingState) Then m_Beneficiary2RepresentativeMailingState = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingZIP) Then m_Beneficiary2RepresentativeMailingZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingZIPPlus4) Then m_Beneficiary2RepresentativeMailingZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingPhone) Then m_Beneficiary2RepresentativeMailingPhone = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2RepresentativeMailingPhoneExt) Then m_Beneficiary2RepresentativeMailingPhoneExt = Nothing
            ' Third block, 26 lines in the same order as the first.
            If String.IsNullOrWhiteSpace(m_Beneficiary3Type) Then m_Beneficiary3Type = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3FederalTaxIdentificationNumber) Then m_Beneficiary3FederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3LastName) Then m_Beneficiary3LastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3FirstName) Then m_Beneficiary3FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3MiddleInitial) Then m_Beneficiary3MiddleInitial = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3MailingAddress1) Then m_Beneficiary3MailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3MailingAddress2) Then m_Beneficiary3MailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3City) Then m_Beneficiary3City = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3State) Then m_Beneficiary3State = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3ZIP) Then m_Beneficiary3ZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3ZIPPlus4) Then m_Beneficiary3ZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3Phone) Then m_Beneficiary3Phone = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3PhoneExt) Then m_Beneficiary3PhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeType) Then m_Beneficiary3RepresentativeType = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeLastName) Then m_Beneficiary3RepresentativeLastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeFirstName) Then m_Beneficiary3RepresentativeFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeFirmName) Then m_Beneficiary3RepresentativeFirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeFederalTaxIdentificationNumber) Then m_Beneficiary3RepresentativeFederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingAddress1) Then m_Beneficiary3RepresentativeMailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingAddress2) Then m_Beneficiary3RepresentativeMailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingCity) Then m_Beneficiary3RepresentativeMailingCity = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingState) Then m_Beneficiary3RepresentativeMailingState = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingZIP) Then m_Beneficiary3RepresentativeMailingZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingZIPPlus4) Then m_Beneficiary3RepresentativeMailingZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingPhone) Then m_Beneficiary3RepresentativeMailingPhone = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3RepresentativeMailingPhoneExt) Then m_Beneficiary3RepresentativeMailingPhoneExt = Nothing
            ' Fourth block. Its last line uses the EXT field name; the other 25 lines match the
            ' first block with the digit changed.
            If String.IsNullOrWhiteSpace(m_Beneficiary4Type) Then m_Beneficiary4Type = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4FederalTaxIdentificationNumber) Then m_Beneficiary4FederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4LastName) Then m_Beneficiary4LastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4FirstName) Then m_Beneficiary4FirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4MiddleInitial) Then m_Beneficiary4MiddleInitial = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4MailingAddress1) Then m_Beneficiary4MailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4MailingAddress2) Then m_Beneficiary4MailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4City) Then m_Beneficiary4City = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4State) Then m_Beneficiary4State = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4ZIP) Then m_Beneficiary4ZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4ZIPPlus4) Then m_Beneficiary4ZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4Phone) Then m_Beneficiary4Phone = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4PhoneExt) Then m_Beneficiary4PhoneExt = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeType) Then m_Beneficiary4RepresentativeType = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeLastName) Then m_Beneficiary4RepresentativeLastName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeFirstName) Then m_Beneficiary4RepresentativeFirstName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeFirmName) Then m_Beneficiary4RepresentativeFirmName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeFederalTaxIdentificationNumber) Then m_Beneficiary4RepresentativeFederalTaxIdentificationNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingAddress1) Then m_Beneficiary4RepresentativeMailingAddress1 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingAddress2) Then m_Beneficiary4RepresentativeMailingAddress2 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingCity) Then m_Beneficiary4RepresentativeMailingCity = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingState) Then m_Beneficiary4RepresentativeMailingState = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingZIP) Then m_Beneficiary4RepresentativeMailingZIP = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingZIPPlus4) Then m_Beneficiary4RepresentativeMailingZIPPlus4 = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingPhone) Then m_Beneficiary4RepresentativeMailingPhone = Nothing
            ' The field name keeps the EXT spelling of its declaration. A mismatch in spelling
            ' would not compile, so this line and its counterparts in the later lists move
            ' together with the field.
            If String.IsNullOrWhiteSpace(m_Beneficiary4RepresentativeMailingPhoneEXT) Then m_Beneficiary4RepresentativeMailingPhoneEXT = Nothing
            ' The organisation names are tested after the fourth block, as declared. A beneficiary
            ' with only an organisation name writes that one member and none of the 26 personal
            ' and representative values.
            If String.IsNullOrWhiteSpace(m_Beneficiary1OrgName) Then m_Beneficiary1OrgName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary2OrgName) Then m_Beneficiary2OrgName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary3OrgName) Then m_Beneficiary3OrgName = Nothing
            If String.IsNullOrWhiteSpace(m_Beneficiary4OrgName) Then m_Beneficiary4OrgName = Nothing
            ' The payment slots 2 to 5 are cleared the same way as the first slot. A slot left
            ' fully blank contributes no members to the output.
            If String.IsNullOrWhiteSpace(m_TPOC2Date) Then m_TPOC2Date = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC2Amount) Then m_TPOC2Amount = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC2FundingDelayedDate) Then m_TPOC2FundingDelayedDate = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC3Date) Then m_TPOC3Date = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC3Amount) Then m_TPOC3Amount = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC3FundingDelayedDate) Then m_TPOC3FundingDelayedDate = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC4Date) Then m_TPOC4Date = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC4Amount) Then m_TPOC4Amount = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC4FundingDelayedDate) Then m_TPOC4FundingDelayedDate = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC5Date) Then m_TPOC5Date = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC5Amount) Then m_TPOC5Amount = Nothing
            If String.IsNullOrWhiteSpace(m_TPOC5FundingDelayedDate) Then m_TPOC5FundingDelayedDate = Nothing

            ' The two InsDateTime fields are not strings, so they are handled through their own
            ' members. An empty one is switched to its Nothing state so it is treated like the
            ' blank strings above. The test here is IsEmpty, while the other two callbacks test
            ' IsNothing and call SetToEmpty. The pair must stay inverse, or an empty date comes
            ' back in a different state from the one it left in.
            If m_PCAddedDate.IsEmpty Then m_PCAddedDate.SetToNothing()
            ' Tested after PCAddedDate and independent of it; one date can be switched to its
            ' Nothing state while the other keeps a value.
            If m_LastModifiedDate.IsEmpty Then m_LastModifiedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing finishes and undoes OnSerializingMethod for whoever keeps using this
        ''' object. Each string field nulled there is listed here and set back to String.Empty, so
        ''' later reads see "" instead of Nothing. The test is Is Nothing, so a field that was
        ''' already Nothing before writing also comes out as "". If writing throws, this callback is
        ''' not reached and the fields nulled by OnSerializingMethod stay Nothing.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' This list holds the same fields, in the same order, as OnSerializingMethod and
            ' OnDeserializedMethod. A string field added to any one of the three belongs in the
            ' other two. Otherwise a blank value ends up as Nothing on one side and "" on the
            ' other.
            If m_FileSubmissionDate Is Nothing Then m_FileSubmissionDate = String.Empty
            ' A field holding text before writing was not cleared and is not Nothing here, so this
            ' test leaves it as it is; only fields left Nothing pass.
            If m_DocumentControlNumber Is Nothing Then m_DocumentControlNumber = String.Empty
            If m_ActionType Is Nothing Then m_ActionType = String.Empty
            If m_InjuredPartyHICN Is Nothing Then m_InjuredPartyHICN = String.Empty
            If m_InjuredPartySSN Is Nothing Then m_InjuredPartySSN = String.Empty
            If m_InjuredPartyLastName Is Nothing Then m_InjuredPartyLastName = String.Empty
            If m_InjuredPartyFirstName Is Nothing Then m_InjuredPartyFirstName = String.Empty
            If m_InjuredPartyMiddleInitial Is Nothing Then m_InjuredPartyMiddleInitial = String.Empty
            If m_InjuredPartyGender Is Nothing Then m_InjuredPartyGender = String.Empty
            If m_InjuredPartyBirthDate Is Nothing Then m_InjuredPartyBirthDate = String.Empty
            If m_CMSIncidentDate Is Nothing Then m_CMSIncidentDate = String.Empty
            If m_IndustryIncidentDate Is Nothing Then m_IndustryIncidentDate = String.Empty
            If m_AllegedCauseofInjury Is Nothing Then m_AllegedCauseofInjury = String.Empty
            ' A venue state that was "  " before the write is "" from here on, so comparing the
            ' property before and after a save shows a change even though no setter ran.
            If m_VenueState Is Nothing Then m_VenueState = String.Empty
            ' A code slot that was Nothing because it was never set comes out "" here as well, so
            ' after a first successful write each listed slot reads "" rather than Nothing.
            If m_ICD9DiagnosisCode1 Is Nothing Then m_ICD9DiagnosisCode1 = String.Empty
            If m_ICD9DiagnosisCode2 Is Nothing Then m_ICD9DiagnosisCode2 = String.Empty
            If m_ICD9DiagnosisCode3 Is Nothing Then m_ICD9DiagnosisCode3 = String.Empty
            If m_ICD9DiagnosisCode4 Is Nothing Then m_ICD9DiagnosisCode4 = String.Empty
            If m_ICD9DiagnosisCode5 Is Nothing Then m_ICD9DiagnosisCode5 = String.Empty
            If m_ICD9DiagnosisCode6 Is Nothing Then m_ICD9DiagnosisCode6 = String.Empty
            If m_ICD9DiagnosisCode7 Is Nothing Then m_ICD9DiagnosisCode7 = String.Empty
            If m_ICD9DiagnosisCode8 Is Nothing Then m_ICD9DiagnosisCode8 = String.Empty
            If m_ICD9DiagnosisCode9 Is Nothing Then m_ICD9DiagnosisCode9 = String.Empty
            If m_ICD9DiagnosisCode10 Is Nothing Then m_ICD9DiagnosisCode10 = String.Empty
            If m_ICD9DiagnosisCode11 Is Nothing Then m_ICD9DiagnosisCode11 = String.Empty
            If m_ICD9DiagnosisCode12 Is Nothing Then m_ICD9DiagnosisCode12 = String.Empty
            If m_ICD9DiagnosisCode13 Is Nothing Then m_ICD9DiagnosisCode13 = String.Empty
            If m_ICD9DiagnosisCode14 Is Nothing Then m_ICD9DiagnosisCode14 = String.Empty
            If m_ICD9DiagnosisCode15 Is Nothing Then m_ICD9DiagnosisCode15 = String.Empty
            If m_ICD9DiagnosisCode16 Is Nothing Then m_ICD9DiagnosisCode16 = String.Empty
            If m_ICD9DiagnosisCode17 Is Nothing Then m_ICD9DiagnosisCode17 = String.Empty
            If m_ICD9DiagnosisCode18 Is Nothing Then m_ICD9DiagnosisCode18 = String.Empty
            If m_ICD9DiagnosisCode19 Is Nothing Then m_ICD9DiagnosisCode19 = String.Empty
            If m_ICD10DiagnosisCode1 Is Nothing Then m_ICD10DiagnosisCode1 = String.Empty
            If m_ICD10DiagnosisCode2 Is Nothing Then m_ICD10DiagnosisCode2 = String.Empty
            If m_ICD10DiagnosisCode3 Is Nothing Then m_ICD10DiagnosisCode3 = String.Empty
            If m_ICD10DiagnosisCode4 Is Nothing Then m_ICD10DiagnosisCode4 = String.Empty
            If m_ICD10DiagnosisCode5 Is Nothing Then m_ICD10DiagnosisCode5 = String.Empty
            If m_ICD10DiagnosisCode6 Is Nothing Then m_ICD10DiagnosisCode6 = String.Empty
            If m_ICD10DiagnosisCode7 Is Nothing Then m_ICD10DiagnosisCode7 = String.Empty
            If m_ICD10DiagnosisCode8 Is Nothing Then m_ICD10DiagnosisCode8 = String.Empty
            If m_ICD10DiagnosisCode9 Is Nothing Then m_ICD10DiagnosisCode9 = String.Empty
            If m_ICD10DiagnosisCode10 Is Nothing Then m_ICD10DiagnosisCode10 = String.Empty
            If m_ICD10DiagnosisCode11 Is Nothing Then m_ICD10DiagnosisCode11 = String.Empty
            If m_ICD10DiagnosisCode12 Is Nothing Then m_ICD10DiagnosisCode12 = String.Empty
            If m_ICD10DiagnosisCode13 Is Nothing Then m_ICD10DiagnosisCode13 = String.Empty
            If m_ICD10DiagnosisCode14 Is Nothing Then m_ICD10DiagnosisCode14 = String.Empty
            If m_ICD10DiagnosisCode15 Is Nothing Then m_ICD10DiagnosisCode15 = String.Empty
            If m_ICD10DiagnosisCode16 Is Nothing Then m_ICD10DiagnosisCode16 = String.Empty
            If m_ICD10DiagnosisCode17 Is Nothing Then m_ICD10DiagnosisCode17 = String.Empty
            If m_ICD10DiagnosisCode18 Is Nothing Then m_ICD10DiagnosisCode18 = String.Empty
            If m_ICD10DiagnosisCode19 Is Nothing Then m_ICD10DiagnosisCode19 = String.Empty
            ' A description that was only line breaks before writing is "" from here on; the line
            ' breaks are not put back.
            If m_DescriptionOfInjury Is Nothing Then m_DescriptionOfInjury = String.Empty
            If m_ProductliabilityIndicator Is Nothing Then m_ProductliabilityIndicator = String.Empty
            If m_ProductGenericName Is Nothing Then m_ProductGenericName = String.Empty
            If m_ProductBrandName Is Nothing Then m_ProductBrandName = String.Empty
            If m_ProductManufacturer Is Nothing Then m_ProductManufacturer = String.Empty
            If m_ProductAllegedharm Is Nothing Then m_ProductAllegedharm = String.Empty
            If m_SelfInsuredIndicator Is Nothing Then m_SelfInsuredIndicator = String.Empty
            If m_SelfInsuredType Is Nothing Then m_SelfInsuredType = String.Empty
            If m_PolicyholderLastName Is Nothing Then m_PolicyholderLastName = String.Empty
            If m_PolicyholderFirstName Is Nothing Then m_PolicyholderFirstName = String.Empty
            If m_DoingBusinessAsName Is Nothing Then m_DoingBusinessAsName = String.Empty
            If m_LegalName Is Nothing Then m_LegalName = String.Empty
            If m_PlanInsuranceType Is Nothing Then m_PlanInsuranceType = String.Empty
            If m_FederalTaxIdentificationNumber Is Nothing Then m_FederalTaxIdentificationNumber = String.Empty
            If m_OfficeCodeSiteID Is Nothing Then m_OfficeCodeSiteID = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_PlanContactDepartmentName Is Nothing Then m_PlanContactDepartmentName = String.Empty
            If m_PlanContactLastName Is Nothing Then m_PlanContactLastName = String.Empty
            If m_PlanContactFirstName Is Nothing Then m_PlanContactFirstName = String.Empty
            If m_PlanContactPhone Is Nothing Then m_PlanContactPhone = String.Empty
            If m_PlanContactPhoneExt Is Nothing Then m_PlanContactPhoneExt = String.Empty
            ' A blank limit amount reads "" after a save; a caller parsing it handles "" rather
            ' than expecting zero.
            If m_NoFaultLimitAmount Is Nothing Then m_NoFaultLimitAmount = String.Empty
            If m_NoFaultexhaustDate Is Nothing Then m_NoFaultexhaustDate = String.Empty
            If m_InsuredRepresentativeType Is Nothing Then m_InsuredRepresentativeType = String.Empty
            If m_InsuredRepresentativeLastName Is Nothing Then m_InsuredRepresentativeLastName = String.Empty
            If m_InsuredRepresentativeFirstName Is Nothing Then m_InsuredRepresentativeFirstName = String.Empty
            If m_InsuredRepresentativeFirmName Is Nothing Then m_InsuredRepresentativeFirmName = String.Empty
            If m_InsuredRepresentativeFederalTaxIdentificationNumber Is Nothing Then m_InsuredRepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_InsuredRepresentativeMailingAddressline1 Is Nothing Then m_InsuredRepresentativeMailingAddressline1 = String.Empty
            If m_InsuredRepresentativeMailingAddressline2 Is Nothing Then m_InsuredRepresentativeMailingAddressline2 = String.Empty
            If m_InsuredRepresentativeCity Is Nothing Then m_InsuredRepresentativeCity = String.Empty
            If m_InsuredRepresentativeState Is Nothing Then m_InsuredRepresentativeState = String.Empty
            If m_InsuredRepresentativeZIP Is Nothing Then m_InsuredRepresentativeZIP = String.Empty
            If m_InsuredRepresentativeZIPPlus4 Is Nothing Then m_InsuredRepresentativeZIPPlus4 = String.Empty
            If m_InsuredRepresentativePhone Is Nothing Then m_InsuredRepresentativePhone = String.Empty
            If m_InsuredRepresentativePhoneExt Is Nothing Then m_InsuredRepresentativePhoneExt = String.Empty
            If m_OngoingMedicalResponsibilityIndicator Is Nothing Then m_OngoingMedicalResponsibilityIndicator = String.Empty
            If m_OngoingMedicalResponsibilityDate Is Nothing Then m_OngoingMedicalResponsibilityDate = String.Empty
            If m_TPOCDate Is Nothing Then m_TPOCDate = String.Empty
            If m_TPOCAmount Is Nothing Then m_TPOCAmount = String.Empty
            If m_TPOCFundingDelayedDate Is Nothing Then m_TPOCFundingDelayedDate = String.Empty
            ' Restoring beneficiary fields to "" lets code after a save treat each blank
            ' beneficiary value the same as a freshly read one.
            If m_Beneficiary1Type Is Nothing Then m_Beneficiary1Type = String.Empty
            If m_Beneficiary1FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary1FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary1LastName Is Nothing Then m_Beneficiary1LastName = String.Empty
            If m_Beneficiary1FirstName Is Nothing Then m_Beneficiary1FirstName = String.Empty
            If m_Beneficiary1MiddleInitial Is Nothing Then m_Beneficiary1MiddleInitial = String.Empty
            If m_Beneficiary1MailingAddress1 Is Nothing Then m_Beneficiary1MailingAddress1 = String.Empty
            If m_Beneficiary1MailingAddress2 Is Nothing Then m_Beneficiary1MailingAddress2 = String.Empty
            If m_Beneficiary1City Is Nothing Then m_Beneficiary1City = String.Empty
            If m_Beneficiary1State Is Nothing Then m_Beneficiary1State = String.Empty
            If m_Beneficiary1ZIP Is Nothing Then m_Beneficiary1ZIP = String.Empty
            If m_Beneficiary1ZIPPlus4 Is Nothing Then m_Beneficiary1ZIPPlus4 = String.Empty
            If m_Beneficiary1Phone Is Nothing Then m_Beneficiary1Phone = String.Empty
            If m_Beneficiary1PhoneExt Is Nothing Then m_Beneficiary1PhoneExt = String.Empty
            If m_Beneficiary1RepresentativeType Is Nothing Then m_Beneficiary1RepresentativeType = String.Empty
            If m_Beneficiary1RepresentativeLastName Is Nothing Then m_Beneficiary1RepresentativeLastName = String.Empty
            If m_Beneficiary1RepresentativeFirstName Is Nothing Then m_Beneficiary1RepresentativeFirstName = String.Empty
            If m_Beneficiary1RepresentativeFirmName Is Nothing Then m_Beneficiary1RepresentativeFirmName = String.Empty
            If m_Beneficiary1RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary1RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary1RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary1RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary1RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary1RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary1RepresentativeMailingCity Is Nothing Then m_Beneficiary1RepresentativeMailingCity = String.Empty
            If m_Beneficiary1RepresentativeMailingState Is Nothing Then m_Beneficiary1RepresentativeMailingState = String.Empty
            If m_Beneficiary1RepresentativeMailingZIP Is Nothing Then m_Beneficiary1RepresentativeMailingZIP = String.Empty
            If m_Beneficiary1RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary1RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary1RepresentativeMailingPhone Is Nothing Then m_Beneficiary1RepresentativeMailingPhone = String.Empty
            ' Last value of the first block restored; the next 26 lines repeat the pattern for the
            ' second beneficiary.
            If m_Beneficiary1RepresentativeMailingPhoneExt Is Nothing Then m_Beneficiary1RepresentativeMailingPhoneExt = String.Empty
            If m_Beneficiary2Type Is Nothing Then m_Beneficiary2Type = String.Empty
            If m_Beneficiary2FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary2FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary2LastName Is Nothing Then m_Beneficiary2LastName = String.Empty
            If m_Beneficiary2FirstName Is Nothing Then m_Beneficiary2FirstName = String.Empty
            If m_Beneficiary2MiddleInitial Is Nothing Then m_Beneficiary2MiddleInitial = String.Empty
            If m_Beneficiary2MailingAddress1 Is Nothing Then m_Beneficiary2MailingAddress1 = String.Empty
            If m_Beneficiary2MailingAddress2 Is Nothing Then m_Beneficiary2MailingAddress2 = String.Empty
            If m_Beneficiary2City Is Nothing Then m_Beneficiary2City = String.Empty
            If m_Beneficiary2State Is Nothing Then m_Beneficiary2State = String.Empty
            If m_Beneficiary2ZIP Is Nothing Then m_Beneficiary2ZIP = String.Empty
            If m_Beneficiary2ZIPPlus4 Is Nothing Then m_Beneficiary2ZIPPlus4 = String.Empty
            If m_Beneficiary2Phone Is Nothing Then m_Beneficiary2Phone = String.Empty
            If m_Beneficiary2PhoneExt Is Nothing Then m_Beneficiary2PhoneExt = String.Empty
            If m_Beneficiary2RepresentativeType Is Nothing Then m_Beneficiary2RepresentativeType = String.Empty
            If m_Beneficiary2RepresentativeLastName Is Nothing Then m_Beneficiary2RepresentativeLastName = String.Empty
            If m_Beneficiary2RepresentativeFirstName Is Nothing Then m_Beneficiary2RepresentativeFirstName = String.Empty
            If m_Beneficiary2RepresentativeFirmName Is Nothing Then m_Beneficiary2RepresentativeFirmName = String.Empty
            If m_Beneficiary2RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary2RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary2RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary2RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary2RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary2RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary2RepresentativeMailingCity Is Nothing Then m_Beneficiary2RepresentativeMailingCity = String.Empty
            If m_Beneficiary2RepresentativeMailingState Is Nothing Then m_Beneficiary2RepresentativeMailingState = String.Empty
            If m_Beneficiary2RepresentativeMailingZIP Is Nothing Then m_Beneficiary2RepresentativeMailingZIP = String.Empty
            If m_Beneficiary2RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary2RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary2RepresentativeMailingPhone Is Nothing Then m_Beneficiary2RepresentativeMailingPhone = String.Empty
            If m_Beneficiary2RepresentativeMailingPhoneExt Is Nothing Then m_Beneficiary2RepresentativeMailingPhoneExt = String.Empty
            If m_Beneficiary3Type Is Nothing Then m_Beneficiary3Type = String.Empty
            If m_Beneficiary3FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary3FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary3LastName Is Nothing Then m_Beneficiary3LastName = String.Empty
            If m_Beneficiary3FirstName Is Nothing Then m_Beneficiary3FirstName = String.Empty
            If m_Beneficiary3MiddleInitial Is Nothing Then m_Beneficiary3MiddleInitial = String.Empty
            If m_Beneficiary3MailingAddress1 Is Nothing Then m_Beneficiary3MailingAddress1 = String.Empty
            If m_Beneficiary3MailingAddress2 Is Nothing Then m_Beneficiary3MailingAddress2 = String.Empty
            If m_Beneficiary3City Is Nothing Then m_Beneficiary3City = String.Empty
            If m_Beneficiary3State Is Nothing Then m_Beneficiary3State = String.Empty
            If m_Beneficiary3ZIP Is Nothing Then m_Beneficiary3ZIP = String.Empty
            If m_Beneficiary3ZIPPlus4 Is Nothing Then m_Beneficiary3ZIPPlus4 = String.Empty
            If m_Beneficiary3Phone Is Nothing Then m_Beneficiary3Phone = String.Empty
            If m_Beneficiary3PhoneExt Is Nothing Then m_Beneficiary3PhoneExt = String.Empty
            If m_Beneficiary3RepresentativeType Is Nothing Then m_Beneficiary3RepresentativeType = String.Empty
            If m_Beneficiary3RepresentativeLastName Is Nothing Then m_Beneficiary3RepresentativeLastName = String.Empty
            If m_Beneficiary3RepresentativeFirstName Is Nothing Then m_Beneficiary3RepresentativeFirstName = String.Empty
            If m_Beneficiary3RepresentativeFirmName Is Nothing Then m_Beneficiary3RepresentativeFirmName = String.Empty
            If m_Beneficiary3RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary3RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary3RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary3RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary3RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary3RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary3RepresentativeMailingCity Is Nothing Then m_Beneficiary3RepresentativeMailingCity = String.Empty
            If m_Beneficiary3RepresentativeMailingState Is Nothing Then m_Beneficiary3RepresentativeMailingState = String.Empty
            If m_Beneficiary3RepresentativeMailingZIP Is Nothing Then m_Beneficiary3RepresentativeMailingZIP = String.Empty
            If m_Beneficiary3RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary3RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary3RepresentativeMailingPhone Is Nothing Then m_Beneficiary3RepresentativeMailingPhone = String.Empty
            If m_Beneficiary3RepresentativeMailingPhoneExt Is Nothing Then m_Beneficiary3RepresentativeMailingPhoneExt = String.Empty
            If m_Beneficiary4Type Is Nothing Then m_Beneficiary4Type = String.Empty
            If m_Beneficiary4FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary4FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary4LastName Is Nothing Then m_Beneficiary4LastName = String.Empty
            If m_Beneficiary4FirstName Is Nothing Then m_Beneficiary4FirstName = String.Empty
            If m_Beneficiary4MiddleInitial Is Nothing Then m_Beneficiary4MiddleInitial = String.Empty
            If m_Beneficiary4MailingAddress1 Is Nothing Then m_Beneficiary4MailingAddress1 = String.Empty
            If m_Beneficiary4MailingAddress2 Is Nothing Then m_Beneficiary4MailingAddress2 = String.Empty
            If m_Beneficiary4City Is Nothing Then m_Beneficiary4City = String.Empty
            If m_Beneficiary4State Is Nothing Then m_Beneficiary4State = String.Empty
            If m_Beneficiary4ZIP Is Nothing Then m_Beneficiary4ZIP = String.Empty
            If m_Beneficiary4ZIPPlus4 Is Nothing Then m_Beneficiary4ZIPPlus4 = String.Empty
            If m_Beneficiary4Phone Is Nothing Then m_Beneficiary4Phone = String.Empty
            If m_Beneficiary4PhoneExt Is Nothing Then m_Beneficiary4PhoneExt = String.Empty
            If m_Beneficiary4RepresentativeType Is Nothing Then m_Beneficiary4RepresentativeType = String.Empty
            If m_Beneficiary4RepresentativeLastName Is Nothing Then m_Beneficiary4RepresentativeLastName = String.Empty
            If m_Beneficiary4RepresentativeFirstName Is Nothing Then m_Beneficiary4RepresentativeFirstName = String.Empty
            If m_Beneficiary4RepresentativeFirmName Is Nothing Then m_Beneficiary4RepresentativeFirmName = String.Empty
            If m_Beneficiary4RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary4RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary4RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary4RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary4RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary4RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary4RepresentativeMailingCity Is Nothing Then m_Beneficiary4RepresentativeMailingCity = String.Empty
            If m_Beneficiary4RepresentativeMailingState Is Nothing Then m_Beneficiary4RepresentativeMailingState = String.Empty
            If m_Beneficiary4RepresentativeMailingZIP Is Nothing Then m_Beneficiary4RepresentativeMailingZIP = String.Empty
            If m_Beneficiary4RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary4RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary4RepresentativeMailingPhone Is Nothing Then m_Beneficiary4RepresentativeMailingPhone = String.Empty
            ' The EXT field is restored like the others; VB matches the field name here regardless
            ' of case.
            If m_Beneficiary4RepresentativeMailingPhoneEXT Is Nothing Then m_Beneficiary4RepresentativeMailingPhoneEXT = String.Empty
            ' Organisation names come back as "" when blank, so a caller testing for an
            ' organisation beneficiary checks for "" after a save, not Nothing.
            If m_Beneficiary1OrgName Is Nothing Then m_Beneficiary1OrgName = String.Empty
            If m_Beneficiary2OrgName Is Nothing Then m_Beneficiary2OrgName = String.Empty
            If m_Beneficiary3OrgName Is Nothing Then m_Beneficiary3OrgName = String.Empty
            If m_Beneficiary4OrgName Is Nothing Then m_Beneficiary4OrgName = String.Empty
            ' After this point every listed payment value that was blank before writing is ""
            ' again, not Nothing.
            If m_TPOC2Date Is Nothing Then m_TPOC2Date = String.Empty
            If m_TPOC2Amount Is Nothing Then m_TPOC2Amount = String.Empty
            If m_TPOC2FundingDelayedDate Is Nothing Then m_TPOC2FundingDelayedDate = String.Empty
            If m_TPOC3Date Is Nothing Then m_TPOC3Date = String.Empty
            If m_TPOC3Amount Is Nothing Then m_TPOC3Amount = String.Empty
            If m_TPOC3FundingDelayedDate Is Nothing Then m_TPOC3FundingDelayedDate = String.Empty
            If m_TPOC4Date Is Nothing Then m_TPOC4Date = String.Empty
            If m_TPOC4Amount Is Nothing Then m_TPOC4Amount = String.Empty
            If m_TPOC4FundingDelayedDate Is Nothing Then m_TPOC4FundingDelayedDate = String.Empty
            If m_TPOC5Date Is Nothing Then m_TPOC5Date = String.Empty
            If m_TPOC5Amount Is Nothing Then m_TPOC5Amount = String.Empty
            If m_TPOC5FundingDelayedDate Is Nothing Then m_TPOC5FundingDelayedDate = String.Empty

            ' Puts the two InsDateTime fields back into their empty state after writing. This
            ' mirrors the string fields above and undoes the SetToNothing calls made in
            ' OnSerializingMethod.
            If m_PCAddedDate.IsNothing Then m_PCAddedDate.SetToEmpty()
            If m_LastModifiedDate.IsNothing Then m_LastModifiedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Runs after this object has been read. Members absent from the input are never assigned,
        ''' and that includes the blank ones OnSerializingMethod dropped. The serializer does not
        ''' run constructors or field initializers, so those members arrive as Nothing. Setting the
        ''' listed strings to String.Empty gives the receiving side the same "" the sender held
        ''' after its own OnSerializedMethod. A sender that wrote "  " is read back as "" here,
        ''' never as the spaces.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Same fields and same order as the two lists above. Keep all three in step when a
            ' string field is added, removed or renamed.
            If m_FileSubmissionDate Is Nothing Then m_FileSubmissionDate = String.Empty
            ' A member sent with an explicit nil value also arrives as Nothing and is turned into
            ' "" here, so a reader cannot tell nil, absent and blank apart.
            If m_DocumentControlNumber Is Nothing Then m_DocumentControlNumber = String.Empty
            If m_ActionType Is Nothing Then m_ActionType = String.Empty
            If m_InjuredPartyHICN Is Nothing Then m_InjuredPartyHICN = String.Empty
            If m_InjuredPartySSN Is Nothing Then m_InjuredPartySSN = String.Empty
            If m_InjuredPartyLastName Is Nothing Then m_InjuredPartyLastName = String.Empty
            If m_InjuredPartyFirstName Is Nothing Then m_InjuredPartyFirstName = String.Empty
            ' A middle initial received as text is kept as read; this test changes only fields
            ' that are still Nothing after reading.
            If m_InjuredPartyMiddleInitial Is Nothing Then m_InjuredPartyMiddleInitial = String.Empty
            If m_InjuredPartyGender Is Nothing Then m_InjuredPartyGender = String.Empty
            If m_InjuredPartyBirthDate Is Nothing Then m_InjuredPartyBirthDate = String.Empty
            If m_CMSIncidentDate Is Nothing Then m_CMSIncidentDate = String.Empty
            If m_IndustryIncidentDate Is Nothing Then m_IndustryIncidentDate = String.Empty
            If m_AllegedCauseofInjury Is Nothing Then m_AllegedCauseofInjury = String.Empty
            If m_VenueState Is Nothing Then m_VenueState = String.Empty
            ' Codes arrive in whatever slots the sender used; nothing here moves them, so a reader
            ' sees gaps as "" slots.
            If m_ICD9DiagnosisCode1 Is Nothing Then m_ICD9DiagnosisCode1 = String.Empty
            If m_ICD9DiagnosisCode2 Is Nothing Then m_ICD9DiagnosisCode2 = String.Empty
            If m_ICD9DiagnosisCode3 Is Nothing Then m_ICD9DiagnosisCode3 = String.Empty
            If m_ICD9DiagnosisCode4 Is Nothing Then m_ICD9DiagnosisCode4 = String.Empty
            If m_ICD9DiagnosisCode5 Is Nothing Then m_ICD9DiagnosisCode5 = String.Empty
            If m_ICD9DiagnosisCode6 Is Nothing Then m_ICD9DiagnosisCode6 = String.Empty
            If m_ICD9DiagnosisCode7 Is Nothing Then m_ICD9DiagnosisCode7 = String.Empty
            If m_ICD9DiagnosisCode8 Is Nothing Then m_ICD9DiagnosisCode8 = String.Empty
            If m_ICD9DiagnosisCode9 Is Nothing Then m_ICD9DiagnosisCode9 = String.Empty
            If m_ICD9DiagnosisCode10 Is Nothing Then m_ICD9DiagnosisCode10 = String.Empty
            If m_ICD9DiagnosisCode11 Is Nothing Then m_ICD9DiagnosisCode11 = String.Empty
            If m_ICD9DiagnosisCode12 Is Nothing Then m_ICD9DiagnosisCode12 = String.Empty
            If m_ICD9DiagnosisCode13 Is Nothing Then m_ICD9DiagnosisCode13 = String.Empty
            If m_ICD9DiagnosisCode14 Is Nothing Then m_ICD9DiagnosisCode14 = String.Empty
            If m_ICD9DiagnosisCode15 Is Nothing Then m_ICD9DiagnosisCode15 = String.Empty
            If m_ICD9DiagnosisCode16 Is Nothing Then m_ICD9DiagnosisCode16 = String.Empty
            If m_ICD9DiagnosisCode17 Is Nothing Then m_ICD9DiagnosisCode17 = String.Empty
            If m_ICD9DiagnosisCode18 Is Nothing Then m_ICD9DiagnosisCode18 = String.Empty
            If m_ICD9DiagnosisCode19 Is Nothing Then m_ICD9DiagnosisCode19 = String.Empty
            If m_ICD10DiagnosisCode1 Is Nothing Then m_ICD10DiagnosisCode1 = String.Empty
            If m_ICD10DiagnosisCode2 Is Nothing Then m_ICD10DiagnosisCode2 = String.Empty
            If m_ICD10DiagnosisCode3 Is Nothing Then m_ICD10DiagnosisCode3 = String.Empty
            If m_ICD10DiagnosisCode4 Is Nothing Then m_ICD10DiagnosisCode4 = String.Empty
            If m_ICD10DiagnosisCode5 Is Nothing Then m_ICD10DiagnosisCode5 = String.Empty
            If m_ICD10DiagnosisCode6 Is Nothing Then m_ICD10DiagnosisCode6 = String.Empty
            If m_ICD10DiagnosisCode7 Is Nothing Then m_ICD10DiagnosisCode7 = String.Empty
            If m_ICD10DiagnosisCode8 Is Nothing Then m_ICD10DiagnosisCode8 = String.Empty
            If m_ICD10DiagnosisCode9 Is Nothing Then m_ICD10DiagnosisCode9 = String.Empty
            If m_ICD10DiagnosisCode10 Is Nothing Then m_ICD10DiagnosisCode10 = String.Empty
            If m_ICD10DiagnosisCode11 Is Nothing Then m_ICD10DiagnosisCode11 = String.Empty
            If m_ICD10DiagnosisCode12 Is Nothing Then m_ICD10DiagnosisCode12 = String.Empty
            If m_ICD10DiagnosisCode13 Is Nothing Then m_ICD10DiagnosisCode13 = String.Empty
            If m_ICD10DiagnosisCode14 Is Nothing Then m_ICD10DiagnosisCode14 = String.Empty
            If m_ICD10DiagnosisCode15 Is Nothing Then m_ICD10DiagnosisCode15 = String.Empty
            If m_ICD10DiagnosisCode16 Is Nothing Then m_ICD10DiagnosisCode16 = String.Empty
            If m_ICD10DiagnosisCode17 Is Nothing Then m_ICD10DiagnosisCode17 = String.Empty
            If m_ICD10DiagnosisCode18 Is Nothing Then m_ICD10DiagnosisCode18 = String.Empty
            If m_ICD10DiagnosisCode19 Is Nothing Then m_ICD10DiagnosisCode19 = String.Empty
            ' Free text received with content is not touched here; only a description absent from
            ' the input is given "".
            If m_DescriptionOfInjury Is Nothing Then m_DescriptionOfInjury = String.Empty
            If m_ProductliabilityIndicator Is Nothing Then m_ProductliabilityIndicator = String.Empty
            If m_ProductGenericName Is Nothing Then m_ProductGenericName = String.Empty
            If m_ProductBrandName Is Nothing Then m_ProductBrandName = String.Empty
            If m_ProductManufacturer Is Nothing Then m_ProductManufacturer = String.Empty
            If m_ProductAllegedharm Is Nothing Then m_ProductAllegedharm = String.Empty
            If m_SelfInsuredIndicator Is Nothing Then m_SelfInsuredIndicator = String.Empty
            If m_SelfInsuredType Is Nothing Then m_SelfInsuredType = String.Empty
            If m_PolicyholderLastName Is Nothing Then m_PolicyholderLastName = String.Empty
            If m_PolicyholderFirstName Is Nothing Then m_PolicyholderFirstName = String.Empty
            If m_DoingBusinessAsName Is Nothing Then m_DoingBusinessAsName = String.Empty
            If m_LegalName Is Nothing Then m_LegalName = String.Empty
            If m_PlanInsuranceType Is Nothing Then m_PlanInsuranceType = String.Empty
            If m_FederalTaxIdentificationNumber Is Nothing Then m_FederalTaxIdentificationNumber = String.Empty
            If m_OfficeCodeSiteID Is Nothing Then m_OfficeCodeSiteID = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
            If m_PlanContactDepartmentName Is Nothing Then m_PlanContactDepartmentName = String.Empty
            If m_PlanContactLastName Is Nothing Then m_PlanContactLastName = String.Empty
            If m_PlanContactFirstName Is Nothing Then m_PlanContactFirstName = String.Empty
            If m_PlanContactPhone Is Nothing Then m_PlanContactPhone = String.Empty
            If m_PlanContactPhoneExt Is Nothing Then m_PlanContactPhoneExt = String.Empty
            ' An amount received as text stays text; a sender's "1000.00" stays "1000.00" and is
            ' not reformatted.
            If m_NoFaultLimitAmount Is Nothing Then m_NoFaultLimitAmount = String.Empty
            If m_NoFaultexhaustDate Is Nothing Then m_NoFaultexhaustDate = String.Empty
            If m_InsuredRepresentativeType Is Nothing Then m_InsuredRepresentativeType = String.Empty
            If m_InsuredRepresentativeLastName Is Nothing Then m_InsuredRepresentativeLastName = String.Empty
            If m_InsuredRepresentativeFirstName Is Nothing Then m_InsuredRepresentativeFirstName = String.Empty
            If m_InsuredRepresentativeFirmName Is Nothing Then m_InsuredRepresentativeFirmName = String.Empty
            If m_InsuredRepresentativeFederalTaxIdentificationNumber Is Nothing Then m_InsuredRepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_InsuredRepresentativeMailingAddressline1 Is Nothing Then m_InsuredRepresentativeMailingAddressline1 = String.Empty
            If m_InsuredRepresentativeMailingAddressline2 Is Nothing Then m_InsuredRepresentativeMailingAddressline2 = String.Empty
            If m_InsuredRepresentativeCity Is Nothing Then m_InsuredRepresentativeCity = String.Empty
            If m_InsuredRepresentativeState Is Nothing Then m_InsuredRepresentativeState = String.Empty
            If m_InsuredRepresentativeZIP Is Nothing Then m_InsuredRepresentativeZIP = String.Empty
            If m_InsuredRepresentativeZIPPlus4 Is Nothing Then m_InsuredRepresentativeZIPPlus4 = String.Empty
            If m_InsuredRepresentativePhone Is Nothing Then m_InsuredRepresentativePhone = String.Empty
            If m_InsuredRepresentativePhoneExt Is Nothing Then m_InsuredRepresentativePhoneExt = String.Empty
            If m_OngoingMedicalResponsibilityIndicator Is Nothing Then m_OngoingMedicalResponsibilityIndicator = String.Empty
            If m_OngoingMedicalResponsibilityDate Is Nothing Then m_OngoingMedicalResponsibilityDate = String.Empty
            If m_TPOCDate Is Nothing Then m_TPOCDate = String.Empty
            If m_TPOCAmount Is Nothing Then m_TPOCAmount = String.Empty
            If m_TPOCFundingDelayedDate Is Nothing Then m_TPOCFundingDelayedDate = String.Empty
            ' Beneficiary values missing from the input arrive as Nothing and become "" here. A
            ' beneficiary slot sent fully blank reads back as a block of empty strings.
            If m_Beneficiary1Type Is Nothing Then m_Beneficiary1Type = String.Empty
            If m_Beneficiary1FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary1FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary1LastName Is Nothing Then m_Beneficiary1LastName = String.Empty
            If m_Beneficiary1FirstName Is Nothing Then m_Beneficiary1FirstName = String.Empty
            If m_Beneficiary1MiddleInitial Is Nothing Then m_Beneficiary1MiddleInitial = String.Empty
            If m_Beneficiary1MailingAddress1 Is Nothing Then m_Beneficiary1MailingAddress1 = String.Empty
            If m_Beneficiary1MailingAddress2 Is Nothing Then m_Beneficiary1MailingAddress2 = String.Empty
            If m_Beneficiary1City Is Nothing Then m_Beneficiary1City = String.Empty
            If m_Beneficiary1State Is Nothing Then m_Beneficiary1State = String.Empty
            If m_Beneficiary1ZIP Is Nothing Then m_Beneficiary1ZIP = String.Empty
            If m_Beneficiary1ZIPPlus4 Is Nothing Then m_Beneficiary1ZIPPlus4 = String.Empty
            If m_Beneficiary1Phone Is Nothing Then m_Beneficiary1Phone = String.Empty
            If m_Beneficiary1PhoneExt Is Nothing Then m_Beneficiary1PhoneExt = String.Empty
            If m_Beneficiary1RepresentativeType Is Nothing Then m_Beneficiary1RepresentativeType = String.Empty
            If m_Beneficiary1RepresentativeLastName Is Nothing Then m_Beneficiary1RepresentativeLastName = String.Empty
            If m_Beneficiary1RepresentativeFirstName Is Nothing Then m_Beneficiary1RepresentativeFirstName = String.Empty
            If m_Beneficiary1RepresentativeFirmName Is Nothing Then m_Beneficiary1RepresentativeFirmName = String.Empty
            If m_Beneficiary1RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary1RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary1RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary1RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary1RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary1RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary1RepresentativeMailingCity Is Nothing Then m_Beneficiary1RepresentativeMailingCity = String.Empty
            If m_Beneficiary1RepresentativeMailingState Is Nothing Then m_Beneficiary1RepresentativeMailingState = String.Empty
            If m_Beneficiary1RepresentativeMailingZIP Is Nothing Then m_Beneficiary1RepresentativeMailingZIP = String.Empty
            If m_Beneficiary1RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary1RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary1RepresentativeMailingPhone Is Nothing Then m_Beneficiary1RepresentativeMailingPhone = String.Empty
            If m_Beneficiary1RepresentativeMailingPhoneExt Is Nothing Then m_Beneficiary1RepresentativeMailingPhoneExt = String.Empty
            ' The second block is restored in the same order as in the two lists above, which
            ' keeps a line-by-line comparison of the three lists straightforward.
            If m_Beneficiary2Type Is Nothing Then m_Beneficiary2Type = String.Empty
            If m_Beneficiary2FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary2FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary2LastName Is Nothing Then m_Beneficiary2LastName = String.Empty
            If m_Beneficiary2FirstName Is Nothing Then m_Beneficiary2FirstName = String.Empty
            If m_Beneficiary2MiddleInitial Is Nothing Then m_Beneficiary2MiddleInitial = String.Empty
            If m_Beneficiary2MailingAddress1 Is Nothing Then m_Beneficiary2MailingAddress1 = String.Empty
            If m_Beneficiary2MailingAddress2 Is Nothing Then m_Beneficiary2MailingAddress2 = String.Empty
            If m_Beneficiary2City Is Nothing Then m_Beneficiary2City = String.Empty
            If m_Beneficiary2State Is Nothing Then m_Beneficiary2State = String.Empty
            If m_Beneficiary2ZIP Is Nothing Then m_Beneficiary2ZIP = String.Empty
            If m_Beneficiary2ZIPPlus4 Is Nothing Then m_Beneficiary2ZIPPlus4 = String.Empty
            If m_Beneficiary2Phone Is Nothing Then m_Beneficiary2Phone = String.Empty
            If m_Beneficiary2PhoneExt Is Nothing Then m_Beneficiary2PhoneExt = String.Empty
            If m_Beneficiary2RepresentativeType Is Nothing Then m_Beneficiary2RepresentativeType = String.Empty
            If m_Beneficiary2RepresentativeLastName Is Nothing Then m_Beneficiary2RepresentativeLastName = String.Empty
            If m_Beneficiary2RepresentativeFirstName Is Nothing Then m_Beneficiary2RepresentativeFirstName = String.Empty
            If m_Beneficiary2RepresentativeFirmName Is Nothing Then m_Beneficiary2RepresentativeFirmName = String.Empty
            If m_Beneficiary2RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary2RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary2RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary2RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary2RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary2RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary2RepresentativeMailingCity Is Nothing Then m_Beneficiary2RepresentativeMailingCity = String.Empty
            If m_Beneficiary2RepresentativeMailingState Is Nothing Then m_Beneficiary2RepresentativeMailingState = String.Empty
            If m_Beneficiary2RepresentativeMailingZIP Is Nothing Then m_Beneficiary2RepresentativeMailingZIP = String.Empty
            If m_Beneficiary2RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary2RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary2RepresentativeMailingPhone Is Nothing Then m_Beneficiary2RepresentativeMailingPhone = String.Empty
            If m_Beneficiary2RepresentativeMailingPhoneExt Is Nothing Then m_Beneficiary2RepresentativeMailingPhoneExt = String.Empty
            If m_Beneficiary3Type Is Nothing Then m_Beneficiary3Type = String.Empty
            If m_Beneficiary3FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary3FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary3LastName Is Nothing Then m_Beneficiary3LastName = String.Empty
            If m_Beneficiary3FirstName Is Nothing Then m_Beneficiary3FirstName = String.Empty
            If m_Beneficiary3MiddleInitial Is Nothing Then m_Beneficiary3MiddleInitial = String.Empty
            If m_Beneficiary3MailingAddress1 Is Nothing Then m_Beneficiary3MailingAddress1 = String.Empty
            If m_Beneficiary3MailingAddress2 Is Nothing Then m_Beneficiary3MailingAddress2 = String.Empty
            If m_Beneficiary3City Is Nothing Then m_Beneficiary3City = String.Empty
            If m_Beneficiary3State Is Nothing Then m_Beneficiary3State = String.Empty
            If m_Beneficiary3ZIP Is Nothing Then m_Beneficiary3ZIP = String.Empty
            If m_Beneficiary3ZIPPlus4 Is Nothing Then m_Beneficiary3ZIPPlus4 = String.Empty
            If m_Beneficiary3Phone Is Nothing Then m_Beneficiary3Phone = String.Empty
            If m_Beneficiary3PhoneExt Is Nothing Then m_Beneficiary3PhoneExt = String.Empty
            If m_Beneficiary3RepresentativeType Is Nothing Then m_Beneficiary3RepresentativeType = String.Empty
            If m_Beneficiary3RepresentativeLastName Is Nothing Then m_Beneficiary3RepresentativeLastName = String.Empty
            If m_Beneficiary3RepresentativeFirstName Is Nothing Then m_Beneficiary3RepresentativeFirstName = String.Empty
            If m_Beneficiary3RepresentativeFirmName Is Nothing Then m_Beneficiary3RepresentativeFirmName = String.Empty
            If m_Beneficiary3RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary3RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary3RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary3RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary3RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary3RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary3RepresentativeMailingCity Is Nothing Then m_Beneficiary3RepresentativeMailingCity = String.Empty
            If m_Beneficiary3RepresentativeMailingState Is Nothing Then m_Beneficiary3RepresentativeMailingState = String.Empty
            If m_Beneficiary3RepresentativeMailingZIP Is Nothing Then m_Beneficiary3RepresentativeMailingZIP = String.Empty
            If m_Beneficiary3RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary3RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary3RepresentativeMailingPhone Is Nothing Then m_Beneficiary3RepresentativeMailingPhone = String.Empty
            If m_Beneficiary3RepresentativeMailingPhoneExt Is Nothing Then m_Beneficiary3RepresentativeMailingPhoneExt = String.Empty
            If m_Beneficiary4Type Is Nothing Then m_Beneficiary4Type = String.Empty
            If m_Beneficiary4FederalTaxIdentificationNumber Is Nothing Then m_Beneficiary4FederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary4LastName Is Nothing Then m_Beneficiary4LastName = String.Empty
            If m_Beneficiary4FirstName Is Nothing Then m_Beneficiary4FirstName = String.Empty
            If m_Beneficiary4MiddleInitial Is Nothing Then m_Beneficiary4MiddleInitial = String.Empty
            If m_Beneficiary4MailingAddress1 Is Nothing Then m_Beneficiary4MailingAddress1 = String.Empty
            If m_Beneficiary4MailingAddress2 Is Nothing Then m_Beneficiary4MailingAddress2 = String.Empty
            If m_Beneficiary4City Is Nothing Then m_Beneficiary4City = String.Empty
            If m_Beneficiary4State Is Nothing Then m_Beneficiary4State = String.Empty
            If m_Beneficiary4ZIP Is Nothing Then m_Beneficiary4ZIP = String.Empty
            If m_Beneficiary4ZIPPlus4 Is Nothing Then m_Beneficiary4ZIPPlus4 = String.Empty
            If m_Beneficiary4Phone Is Nothing Then m_Beneficiary4Phone = String.Empty
            If m_Beneficiary4PhoneExt Is Nothing Then m_Beneficiary4PhoneExt = String.Empty
            If m_Beneficiary4RepresentativeType Is Nothing Then m_Beneficiary4RepresentativeType = String.Empty
            If m_Beneficiary4RepresentativeLastName Is Nothing Then m_Beneficiary4RepresentativeLastName = String.Empty
            If m_Beneficiary4RepresentativeFirstName Is Nothing Then m_Beneficiary4RepresentativeFirstName = String.Empty
            If m_Beneficiary4RepresentativeFirmName Is Nothing Then m_Beneficiary4RepresentativeFirmName = String.Empty
            If m_Beneficiary4RepresentativeFederalTaxIdentificationNumber Is Nothing Then m_Beneficiary4RepresentativeFederalTaxIdentificationNumber = String.Empty
            If m_Beneficiary4RepresentativeMailingAddress1 Is Nothing Then m_Beneficiary4RepresentativeMailingAddress1 = String.Empty
            If m_Beneficiary4RepresentativeMailingAddress2 Is Nothing Then m_Beneficiary4RepresentativeMailingAddress2 = String.Empty
            If m_Beneficiary4RepresentativeMailingCity Is Nothing Then m_Beneficiary4RepresentativeMailingCity = String.Empty
            If m_Beneficiary4RepresentativeMailingState Is Nothing Then m_Beneficiary4RepresentativeMailingState = String.Empty
            If m_Beneficiary4RepresentativeMailingZIP Is Nothing Then m_Beneficiary4RepresentativeMailingZIP = String.Empty
            If m_Beneficiary4RepresentativeMailingZIPPlus4 Is Nothing Then m_Beneficiary4RepresentativeMailingZIPPlus4 = String.Empty
            If m_Beneficiary4RepresentativeMailingPhone Is Nothing Then m_Beneficiary4RepresentativeMailingPhone = String.Empty
            ' Read by the serialized name with EXT; input that spells it Ext does not fill this
            ' field, which then arrives as Nothing and becomes "" here.
            If m_Beneficiary4RepresentativeMailingPhoneEXT Is Nothing Then m_Beneficiary4RepresentativeMailingPhoneEXT = String.Empty
            ' An organisation name absent from the input becomes "", the same as a blank personal
            ' name in the blocks above.
            If m_Beneficiary1OrgName Is Nothing Then m_Beneficiary1OrgName = String.Empty
            If m_Beneficiary2OrgName Is Nothing Then m_Beneficiary2OrgName = String.Empty
            If m_Beneficiary3OrgName Is Nothing Then m_Beneficiary3OrgName = String.Empty
            If m_Beneficiary4OrgName Is Nothing Then m_Beneficiary4OrgName = String.Empty
            ' Payment slots missing from the input become "" here, so a reader sees five payment
            ' slots of text whether or not they were sent.
            If m_TPOC2Date Is Nothing Then m_TPOC2Date = String.Empty
            If m_TPOC2Amount Is Nothing Then m_TPOC2Amount = String.Empty
            If m_TPOC2FundingDelayedDate Is Nothing Then m_TPOC2FundingDelayedDate = String.Empty
            If m_TPOC3Date Is Nothing Then m_TPOC3Date = String.Empty
            If m_TPOC3Amount Is Nothing Then m_TPOC3Amount = String.Empty
            If m_TPOC3FundingDelayedDate Is Nothing Then m_TPOC3FundingDelayedDate = String.Empty
            If m_TPOC4Date Is Nothing Then m_TPOC4Date = String.Empty
            If m_TPOC4Amount Is Nothing Then m_TPOC4Amount = String.Empty
            If m_TPOC4FundingDelayedDate Is Nothing Then m_TPOC4FundingDelayedDate = String.Empty
            If m_TPOC5Date Is Nothing Then m_TPOC5Date = String.Empty
            If m_TPOC5Amount Is Nothing Then m_TPOC5Amount = String.Empty
            If m_TPOC5FundingDelayedDate Is Nothing Then m_TPOC5FundingDelayedDate = String.Empty

            ' The same InsDateTime restore as after writing, so a date that was left in its
            ' Nothing state reads as empty on the receiving side too.
            If m_PCAddedDate.IsNothing Then m_PCAddedDate.SetToEmpty()
            If m_LastModifiedDate.IsNothing Then m_LastModifiedDate.SetToEmpty()
        End Sub

#End Region

    End Class
End Namespace
