Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Printing
Imports Diamond.Common.Objects.EFT

Namespace Objects.Claims.LossNotice

    ''' <summary>
    ''' One third party on a claim loss notice. The DataTable attribute names a three-part key
    ''' (claimlnmaster_id, claimlnimage_num, claimln3rdparty_num), held in m_ClaimLnMasterId,
    ''' m_ClaimLnImageNum and m_ClaimLn3rdPartyNum, the last exposed as UnitNum. The KnownType
    ''' entries let the DataContract serializer resolve LnVehicle, LnProperty and
    ''' EftAccountPolicyHolder instances in this object's data.
    ''' </summary>
    <Serializable(), _
        DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimLossNoticeThirdParty"), _
        DataTable("Connection_Company", "ClaimLn3rdParty", "", New String() {"claimlnmaster_id", "claimlnimage_num", "claimln3rdparty_num"}), _
        Entity("ClaimLn3rdPartyNameLink", "ClaimLn3rdPartyAddressLink", "ClaimLn3rdPartyPhoneLink", "ClaimLn3rdPartyEmailLink", True, False, False, False, False), _
        KnownType(GetType(LnVehicle)), _
        KnownType(GetType(LnProperty)), _
        KnownType(GetType(EFT.EftAccountPolicyHolder))> _
    Public Class ThirdParty
        Inherits Diamond.Common.Objects.Entity
        Implements Diamond.Common.Objects.Interfaces.IPDetObjWithUnitNum

        ''' <summary>
        ''' With EmitDefaultValue:=False, an Int32 equal to 0 or a Boolean equal to False is left
        ''' out of the output and reads back as 0 or False. A stored zero or False therefore cannot
        ''' be told apart from a missing value. The DataMember Name is the wire name, and the
        ''' DataField strings match the column names on the DataTable attribute. The m_ field names
        ''' can change without affecting either.
        ''' </summary>
        <DataField("claimlnmaster_id"), DataMember(Name:="ClaimLnMasterId", EmitDefaultValue:=False)> Protected m_ClaimLnMasterId As Int32
        ''' <summary>
        ''' Second part of the three-part key. As an Int32 with EmitDefaultValue:=False, an image
        ''' number of 0 writes no ClaimLnImageNum element, and the reader gets 0 back either way; a
        ''' value of 3 is written and read back as 3. Within this class only the ClaimLnImageNum
        ''' setter assigns this field; the serialization callbacks never touch it.
        ''' </summary>
        <DataField("claimlnimage_num"), DataMember(Name:="ClaimLnImageNum", EmitDefaultValue:=False)> Protected m_ClaimLnImageNum As Int32
        ''' <summary>
        ''' Because this is an IdValue rather than an Int32, it is omitted only when Nothing. Once
        ''' UnitNum has been read, it is always written.
        ''' </summary>
        <DataField("claimln3rdparty_num"), DataMember(Name:="ClaimLn3rdPartyNum", EmitDefaultValue:=False)> Protected m_ClaimLn3rdPartyNum As IdValue
        ''' <summary>
        ''' PartyDescription, VersionId, PolicyId and PolicyImageNum carry a DataMember but no
        ''' DataField, unlike the fields around them.
        ''' </summary>
        <DataMember(Name:="PartyDescription", EmitDefaultValue:=False)> Protected m_PartyDescription As [String] = [String].Empty
        ''' <summary>
        ''' Unlike PartyDescription just above, this text field has a DataField,
        ''' carrier_claim_number. It starts as String.Empty. OnSerializingMethod turns it to Nothing
        ''' when it is blank, so it is left out of the output. OnSerializedMethod and
        ''' OnDeserializedMethod put it back to String.Empty.
        ''' </summary>
        <DataField("carrier_claim_number"), DataMember(Name:="CarrierClaimNumber", EmitDefaultValue:=False)> Protected m_CarrierClaimNumber As [String] = [String].Empty
        ''' <summary>
        ''' VersionId, PolicyId and PolicyImageNum are Int32 values with no initializer, so they
        ''' start at 0. Zero is exactly the value EmitDefaultValue:=False drops, so a VersionId of 0
        ''' and a VersionId that was never sent look the same to a reader.
        ''' </summary>
        <DataMember(Name:="VersionId", EmitDefaultValue:=False)> Protected m_VersionId As [Int32]
        ''' <summary>
        ''' PolicyId is reachable two ways: the public PolicyId property and the private PolicyId1
        ''' that implements IInsPolicyObject.PolicyId. Both read this field and both pass "PolicyId"
        ''' to SetFieldValue, so a change made through the interface carries the same name as one
        ''' made through the public property.
        ''' </summary>
        <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Protected m_PolicyId As [Int32]
        <DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Protected m_PolicyImageNum As [Int32]
        ''' <summary>
        ''' Free text kept beside the Boolean m_Injury on the next line. The class never checks one
        ''' against the other, so Injury can be False while this text is filled in, or True while it
        ''' is blank.
        ''' </summary>
        <DataField("injury_dscr"), DataMember(Name:="InjuryDescription", EmitDefaultValue:=False)> Protected m_InjuryDescription As [String] = [String].Empty
        ''' <summary>
        ''' Only True is written out. A reader that receives no Injury element gets False, the same
        ''' result as an explicit False.
        ''' </summary>
        <DataField("injury"), DataMember(Name:="Injury", EmitDefaultValue:=False)> Protected m_Injury As [Boolean]
        <DataField("other_info"), DataMember(Name:="OtherInfo", EmitDefaultValue:=False)> Protected m_OtherInfo As [String] = [String].Empty
        ''' <summary>
        ''' Only stored and returned by PropertyIsVehicle. No code in this class reads it when
        ''' filling or choosing among Vehicles, Properties, Aircrafts or Airports; those collections
        ''' are independent of this flag.
        ''' </summary>
        <DataField("property_is_vehicle"), DataMember(Name:="PropertyIsVehicle", EmitDefaultValue:=False)> Protected m_PropertyIsVehicle As [Boolean]
        ''' <summary>
        ''' The explicit = 0 gives the same start value an Int32 field has anyway. Zero is also the
        ''' value EmitDefaultValue:=False drops, so a record whose ClaimLnVehicleNum is 0 writes no
        ''' element, while 2 is written as 2. The aircraft, property and airport numbers on the next
        ''' lines behave the same way.
        ''' </summary>
        <DataField("claimlnvehicle_num"), DataMember(Name:="ClaimLnVehicleNum", EmitDefaultValue:=False)> Protected m_ClaimLnVehicleNum As [Int32] = 0
        <DataField("claimlnaircraft_num"), DataMember(Name:="ClaimLnAircraftNum", EmitDefaultValue:=False)> Protected m_ClaimLnAircraftNum As [Int32] = 0
        <DataField("claimlnproperty_num"), DataMember(Name:="ClaimLnPropertyNum", EmitDefaultValue:=False)> Protected m_ClaimLnPropertyNum As [Int32] = 0
        <DataField("claimlnAirport_num"), DataMember(Name:="ClaimLnAirportNum", EmitDefaultValue:=False)> Protected m_ClaimLnAirportNum As [Int32] = 0
        ''' <summary>
        ''' Text kept apart from PartyDescription. Blank or whitespace-only content is dropped by
        ''' OnSerializingMethod and comes back as String.Empty on both the live object and a
        ''' deserialized copy.
        ''' </summary>
        <DataField("property_dscr"), DataMember(Name:="PropertyDescription", EmitDefaultValue:=False)> Protected m_PropertyDescription As [String] = [String].Empty
        ''' <summary>
        ''' Like every Boolean here, only a True value appears in the output, so PropertyInsured =
        ''' False and an absent element read back identically.
        ''' </summary>
        <DataField("property_insured"), DataMember(Name:="PropertyInsured", EmitDefaultValue:=False)> Protected m_PropertyInsured As [Boolean]
        ''' <summary>
        ''' CompanyId, AgencyId and AgencyProducerId are stored side by side with no cross-check in
        ''' this class. Each setter updates only its own field, so changing AgencyId leaves
        ''' AgencyProducerId unchanged.
        ''' </summary>
        <DataField("company_id"), DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Protected m_CompanyId As [Int32]
        <DataField("agency_id"), DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Protected m_AgencyId As [Int32]
        <DataField("agencyproducer_id"), DataMember(Name:="AgencyProducerId", EmitDefaultValue:=False)> Protected m_AgencyProducerId As [Int32]
        ''' <summary>
        ''' The column is policy_num, while the wire name and property are PolicyNumber. Because the
        ''' value is text, a policy number with leading zeros keeps them. Blank text is dropped on
        ''' serialization and returns as String.Empty.
        ''' </summary>
        <DataField("policy_num"), DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)> Protected m_PolicyNumber As [String] = [String].Empty
        ''' <summary>
        ''' ClaimCarrierId and ClaimCarrierAdjusterId are independent Int32 fields. Setting the
        ''' carrier neither clears nor checks the adjuster.
        ''' </summary>
        <DataField("claimcarrier_id"), DataMember(Name:="ClaimCarrierId", EmitDefaultValue:=False)> Protected m_ClaimCarrierId As [Int32]
        <DataField("claimcarrieradjuster_id"), DataMember(Name:="ClaimCarrierAdjusterId", EmitDefaultValue:=False)> Protected m_ClaimCarrierAdjusterId As [Int32]
        ''' <summary>
        ''' BIInjury and ABInjury are Booleans stored next to Injury. The class keeps all three
        ''' separately and never derives one from another.
        ''' </summary>
        <DataField("bi_injury"), DataMember(Name:="BIInjury", EmitDefaultValue:=False)> Protected m_BIInjury As [Boolean]
        <DataField("ab_injury"), DataMember(Name:="ABInjury", EmitDefaultValue:=False)> Protected m_ABInjury As [Boolean]
        ''' <summary>
        ''' RelationshipId and ClaimantTypeId are plain Int32 identifiers. A 0 is dropped from the
        ''' output and reads back as 0, so 0 serves as the only "not set" value these fields can
        ''' carry.
        ''' </summary>
        <DataField("relationship_id"), DataMember(Name:="RelationshipId", EmitDefaultValue:=False)> Protected m_RelationshipId As [Int32]
        <DataField("claimanttype_id"), DataMember(Name:="ClaimantTypeId", EmitDefaultValue:=False)> Protected m_ClaimantTypeId As [Int32]
        <DataField("carrier_remark"), DataMember(Name:="CarrierRemark", EmitDefaultValue:=False)> Protected m_CarrierRemark As [String] = [String].Empty
        ''' <summary>
        ''' CarrierPolicyNumber has its own column, carrier_policy_number, separate from
        ''' PolicyNumber. Setting one leaves the other unchanged, and each is blanked and restored
        ''' independently by the callbacks.
        ''' </summary>
        <DataField("carrier_policy_number"), DataMember(Name:="CarrierPolicyNumber", EmitDefaultValue:=False)> Protected m_CarrierPolicyNumber As [String] = [String].Empty
        ''' <summary>
        ''' DriverNum, PilotNum, ApplicantNum and AdditionalPolicyholderNum are Int32 numbers with
        ''' no initializer. Each starts at 0, and a 0 is left out of the output.
        ''' </summary>
        <DataField("driver_num"), DataMember(Name:="DriverNum", EmitDefaultValue:=False)> Protected m_DriverNum As [Int32]
        <DataField("pilot_num"), DataMember(Name:="PilotNum", EmitDefaultValue:=False)> Protected m_PilotNum As [Int32]
        <DataField("applicant_num"), DataMember(Name:="ApplicantNum", EmitDefaultValue:=False)> Protected m_ApplicantNum As [Int32]
        <DataField("additionalpolicyholder_num"), DataMember(Name:="AdditionalPolicyholderNum", EmitDefaultValue:=False)> Protected m_AdditionalPolicyholderNum As [Int32]
        ''' <summary>
        ''' m_ExternalUnitId has no String.Empty initializer, so it holds Nothing until assigned or
        ''' passed through one of the serialization callbacks.
        ''' </summary>
        <DataField("external_unit_identifier"), DataMember(Name:="ExternalUnitId", EmitDefaultValue:=False)> Protected m_ExternalUnitId As [String]
        ''' <summary>
        ''' ClaimPayeeId is a plain Int32 with no link to the DigitalPayments collection further
        ''' down. Setting it does not add to or look up that collection.
        ''' </summary>
        <DataField("claimpayee_id"), DataMember(Name:="ClaimPayeeId", EmitDefaultValue:=False)> Protected m_ClaimPayeeId As [Int32]
        ''' <summary>
        ''' This is one of two fields whose DataField passes isMasterEntity:=True; the other is
        ''' m_representative_type_id. Its column is named "type", while the wire and property name
        ''' is DriverExcludeTypeDescription. It starts as String.Empty and appears in all three
        ''' serialization callbacks.
        ''' </summary>
        <DataField("type", isMasterEntity:=True), DataMember(Name:="DriverExcludeTypeDescription", EmitDefaultValue:=False)> Protected m_DriverExcludeTypeDescription As [String] = [String].Empty
        ''' <summary>
        ''' Stored separately from the description above. Setting DriverExcludeTypeId does not
        ''' update DriverExcludeTypeDescription, and setting the description does not update the id.
        ''' </summary>
        <DataField("driverexcludetype_id"), DataMember(Name:="DriverExcludeTypeId", EmitDefaultValue:=False)> Protected m_DriverExcludeTypeId As [Int32]
        ''' <summary>
        ''' An Int32 count with no range check in the setter. Zero dependents is not written out and
        ''' reads back as 0.
        ''' </summary>
        <DataField("dependents"), DataMember(Name:="Dependents", EmitDefaultValue:=False)> Protected m_Dependents As [Int32]
        <DataField("occupation"), DataMember(Name:="Occupation", EmitDefaultValue:=False)> Protected m_Occupation As [String] = [String].Empty
        ''' <summary>
        ''' The class code is held as text, so leading zeros survive. Whitespace-only text is
        ''' dropped when serializing and becomes String.Empty afterward.
        ''' </summary>
        <DataField("ncci_class_code"), DataMember(Name:="NCCIClassCode", EmitDefaultValue:=False)> Protected m_NCCIClassCode As [String] = [String].Empty
        ''' <summary>
        ''' DateHired is the first of the InsDateTime fields. The callbacks handle these through
        ''' IsEmpty, SetToNothing, IsNothing and SetToEmpty rather than the string checks, so a new
        ''' date field needs its own line in each of the three lists.
        ''' </summary>
        <DataField("date_hired"), DataMember(Name:="DateHired", EmitDefaultValue:=False)> Protected m_DateHired As InsDateTime
        ''' <summary>
        ''' The column is state_id, but the wire and property name is StateOfHire. Renaming the
        ''' property would change neither the column nor the DataMember name, since both are fixed
        ''' by the attribute strings.
        ''' </summary>
        <DataField("state_id"), DataMember(Name:="StateOfHire", EmitDefaultValue:=False)> Protected m_StateOfHire As [Int32]
        ''' <summary>
        ''' HoursPerDay and DaysPerWeek accept any Int32. Their setters do no range check, so values
        ''' such as 25 hours or 9 days are stored as given. A value of 0 is not written out.
        ''' </summary>
        <DataField("hours_per_day"), DataMember(Name:="HoursPerDay", EmitDefaultValue:=False)> Protected m_HoursPerDay As [Int32]
        <DataField("days_per_week"), DataMember(Name:="DaysPerWeek", EmitDefaultValue:=False)> Protected m_DaysPerWeek As [Int32]
        <DataField("paid_day_of_injury"), DataMember(Name:="PaidDayOfInjury", EmitDefaultValue:=False)> Protected m_PaidDayOfInjury As InsDateTime
        <DataField("salary_continued"), DataMember(Name:="SalaryContinued", EmitDefaultValue:=False)> Protected m_SalaryContinued As [Boolean]
        <DataField("employer_notified_date"), DataMember(Name:="EmployerNotifiedDate", EmitDefaultValue:=False)> Protected m_EmployerNotifiedDate As InsDateTime
        ''' <summary>
        ''' The body-part, nature-of-injury and cause-of-injury fields come as category and item
        ''' pairs. Each setter writes only its own field, so setting
        ''' ClaimantInjuredBodyPartCategoryId does not reset ClaimantInjuredBodyPartId. The class
        ''' does nothing to keep a pair consistent.
        ''' </summary>
        <DataField("claimantinjuredbodypartcategory_id"), DataMember(Name:="ClaimantInjuredBodyPartCategoryId", EmitDefaultValue:=False)> Protected m_ClaimantInjuredBodyPartCategoryId As [Int32]
        <DataField("claimantinjuredbodypart_id"), DataMember(Name:="ClaimantInjuredBodyPartId", EmitDefaultValue:=False)> Protected m_ClaimantInjuredBodyPartId As [Int32]
        <DataField("claimantnatureofinjurycategory_id"), DataMember(Name:="ClaimantNatureOfInjuryCategoryId", EmitDefaultValue:=False)> Protected m_ClaimantNatureOfInjuryCategoryId As [Int32]
        <DataField("claimantnatureofinjury_id"), DataMember(Name:="ClaimantNatureOfInjuryId", EmitDefaultValue:=False)> Protected m_ClaimantNatureOfInjuryId As [Int32]
        <DataField("workerscompnatureofinjurytype_id"), DataMember(Name:="WorkersCompNatureOfInjuryTypeId", EmitDefaultValue:=False)> Protected m_WorkersCompNatureOfInjuryTypeId As [Int32]
        <DataField("claimantcauseofinjurycategorytype_id"), DataMember(Name:="ClaimantCauseOfInjuryCategoryTypeId", EmitDefaultValue:=False)> Protected m_ClaimantCauseOfInjuryCategoryTypeId As [Int32]
        <DataField("claimantcauseofinjurytype_id"), DataMember(Name:="ClaimantCauseOfInjuryTypeId", EmitDefaultValue:=False)> Protected m_ClaimantCauseOfInjuryTypeId As [Int32]
        <DataField("last_work_date"), DataMember(Name:="LastWorkDate", EmitDefaultValue:=False)> Protected m_LastWorkDate As InsDateTime
        <DataField("time_workday_begin"), DataMember(Name:="TimeWorkBegin", EmitDefaultValue:=False)> Protected m_TimeWorkBegin As InsDateTime
        ''' <summary>
        ''' DateOfDisability, DateOfReturn, EstimatedDateOfReturn and DateOfDeath are independent.
        ''' Nothing here checks their order, so a return date earlier than the disability date is
        ''' stored exactly as set.
        ''' </summary>
        <DataField("date_of_disability"), DataMember(Name:="DateOfDisability", EmitDefaultValue:=False)> Protected m_DateOfDisability As InsDateTime
        <DataField("date_of_return"), DataMember(Name:="DateOfReturn", EmitDefaultValue:=False)> Protected m_DateOfReturn As InsDateTime
        ''' <summary>
        ''' The wire name is EstimatedDateOfReturn whatever this field is called. The property
        ''' EstimatedDateOfReturn reads and writes this field.
        ''' </summary>
        <DataField("estimated_date_of_return"), DataMember(Name:="EstimatedDateOfReturn", EmitDefaultValue:=False)> Protected m_EstimatedDateOfReturnDateOfReturn As InsDateTime
        <DataField("date_of_death"), DataMember(Name:="DateOfDeath", EmitDefaultValue:=False)> Protected m_DateOfDeath As InsDateTime
        <DataField("occurred_on_premises"), DataMember(Name:="OccurredOnPremises", EmitDefaultValue:=False)> Protected m_OccurredOnPremises As [Boolean]
        ''' <summary>
        ''' DepartmentOfLocation, EquipmentInvolved, ActivityInvolved and ProcessInvolved are free
        ''' text. Each is set to Nothing by OnSerializingMethod when empty or whitespace, and
        ''' restored to String.Empty afterward.
        ''' </summary>
        <DataField("department_of_location"), DataMember(Name:="DepartmentOfLocation", EmitDefaultValue:=False)> Protected m_DepartmentOfLocation As [String] = [String].Empty
        <DataField("equipment_involved"), DataMember(Name:="EquipmentInvolved", EmitDefaultValue:=False)> Protected m_EquipmentInvolved As [String] = [String].Empty
        <DataField("activity_involved"), DataMember(Name:="ActivityInvolved", EmitDefaultValue:=False)> Protected m_ActivityInvolved As [String] = [String].Empty
        <DataField("process_involved"), DataMember(Name:="ProcessInvolved", EmitDefaultValue:=False)> Protected m_ProcessInvolved As [String] = [String].Empty
        <DataField("claimcareprovider_id"), DataMember(Name:="ClaimCareProviderId", EmitDefaultValue:=False)> Protected m_ClaimCareProviderId As [Int32]
        ''' <summary>
        ''' The column admin_notified_date maps to the property AdministratorNotifiedDate. The date
        ''' is stored without comparison to EmployerNotifiedDate or PreparedDate.
        ''' </summary>
        <DataField("admin_notified_date"), DataMember(Name:="AdministratorNotifiedDate", EmitDefaultValue:=False)> Protected m_AdministratorNotifiedDate As InsDateTime
        <DataField("prepared_date"), DataMember(Name:="PreparedDate", EmitDefaultValue:=False)> Protected m_PreparedDate As InsDateTime
        ''' <summary>
        ''' Wage is stored as text, not a number. Nothing in this class parses it, so "600" and
        ''' "600.00" are kept as different strings. Whitespace-only wage text is dropped on
        ''' serialization.
        ''' </summary>
        <DataField("wage"), DataMember(Name:="Wage", EmitDefaultValue:=False)> Protected m_Wage As [String] = [String].Empty
        ''' <summary>
        ''' Employer and Preparer are ClaimEntity objects with no DataField, so no column on this
        ''' record names them. They are exposed as children under the keys Employer and Preparer.
        ''' </summary>
        <DataMember(Name:="Employer", EmitDefaultValue:=False)> Protected m_Employer As Diamond.Common.Objects.Claims.ClaimEntity
        <DataMember(Name:="Preparer", EmitDefaultValue:=False)> Protected m_Preparer As Diamond.Common.Objects.Claims.ClaimEntity
        <DataField("workcomp"), DataMember(Name:="WorkComp", EmitDefaultValue:=False)> Protected m_WorkComp As [Boolean]
        ''' <summary>
        ''' ContactedDate and the Boolean Contacted on the next line are set independently. Giving
        ''' ContactedDate a value does not set Contacted to True.
        ''' </summary>
        <DataField("contacted_date"), DataMember(Name:="ContactedDate", EmitDefaultValue:=False)> Protected m_ContactedDate As InsDateTime
        <DataField("contacted"), DataMember(Name:="Contacted", EmitDefaultValue:=False)> Protected m_Contacted As [Boolean]
        ''' <summary>
        ''' Here the DataMember comes before the DataField, the reverse of the fields above. The
        ''' order of attributes in the list has no effect on either mapping.
        ''' </summary>
        <DataMember(Name:="Insured1", EmitDefaultValue:=False), DataField("is_insured1")> Protected m_Insured1 As Boolean
        <DataMember(Name:="Insured2", EmitDefaultValue:=False), DataField("is_insured2")> Protected m_Insured2 As Boolean
        <DataField("is_invalid_iso_data"), DataMember(Name:="ISOInvalidData", EmitDefaultValue:=False)> Protected m_ISOInvalidData As Boolean
        ''' <summary>
        ''' No DataField names a column for this account, so it travels only as a data member and as
        ''' a child. It stays Nothing until PolicyHolderEFTAccount or the child setter in Children
        ''' assigns it.
        ''' </summary>
        <DataMember(Name:="PolicyHolderEFTAccount", EmitDefaultValue:=False)> Protected m_PolicyHolderEFTAccount As EFT.EftAccountPolicyHolder
        ''' <summary>
        ''' IsRepresented is stored independently of the three representative fields that follow.
        ''' Setting it to False does not clear ClaimantRepresentativeId or ClaimantRepAttorneyId.
        ''' </summary>
        <DataField("is_represented"), DataMember(Name:="IsRepresented", EmitDefaultValue:=False)> Protected m_IsRepresented As Boolean
        ''' <summary>
        ''' The field names m_representative_Id, m_representative_type_id and m_claimattorney_num
        ''' differ from their property names. The setters report ClaimantRepresentativeId,
        ''' ClaimantRepresentativeTypeId and ClaimantRepAttorneyId to SetFieldValue.
        ''' </summary>
        <DataField("claimfirmattorney_claimfirm_id"), DataMember(Name:="ClaimantRepresentativeId", EmitDefaultValue:=False)> Protected m_representative_Id As Int32
        ''' <summary>
        ''' This is the second field carrying isMasterEntity:=True. Its column is claimfirmtype_id,
        ''' while the property and wire name is ClaimantRepresentativeTypeId.
        ''' </summary>
        <DataField("claimfirmtype_id", isMasterEntity:=True), DataMember(Name:="ClaimantRepresentativeTypeId", EmitDefaultValue:=False)> Protected m_representative_type_id As Int32
        ''' <summary>
        ''' The column is claimattorney_num, but the DataMember and property are named
        ''' ClaimantRepAttorneyId. The wire name follows the property, not the field or column.
        ''' </summary>
        <DataField("claimattorney_num"), DataMember(Name:="ClaimantRepAttorneyId", EmitDefaultValue:=False)> Protected m_claimattorney_num As Int32
        ''' <summary>
        ''' No DataField maps PrintDistribution to a column. Its getter creates it on first read,
        ''' and Children does not register it, so walking the registry never creates it.
        ''' </summary>
        <DataMember(Name:="PrintDistribution", EmitDefaultValue:=False)> Protected m_PrintDistribution As ClaimPrintDistribution
        ''' <summary>
        ''' m_DeptLaborCaseNum has no initializer and is not in the serialization callback lists, so
        ''' unlike the other text fields it can be Nothing before and after a save or load.
        ''' </summary>
        <DataField("dept_labor_case_number"), DataMember(Name:="DeptLaborCaseNum", EmitDefaultValue:=False)> Protected m_DeptLaborCaseNum As [String]

        ''' <summary>
        ''' First part of the three-part key from the class attribute. The getter returns the field
        ''' unchanged, so an unset master id reads as 0.
        ''' </summary>
        Public Property ClaimLnMasterId() As Int32
            Get
                Return m_ClaimLnMasterId
            End Get
            Set(value As Int32)
                ' Nothing is copied into this field by SetParentNums further down, so this setter
                ' is the path by which the key part gets its value.
                SetFieldValue(m_ClaimLnMasterId, value, "ClaimLnMasterId")
            End Set
        End Property

        Public Property ClaimLnImageNum() As Int32
            Get
                Return m_ClaimLnImageNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLnImageNum, value, "ClaimLnImageNum")
            End Set
        End Property

        ''' <summary>
        ''' UnitNum never returns Nothing. A missing IdValue is created on first read and stored
        ''' straight into the field without going through SetFieldValue. The setter reports the
        ''' change as "ClaimLn3rdPartyNum", not "UnitNum".
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
            Get
                ' Because the getter fills in a missing IdValue, any reader can change the
                ' object's serialized form. That includes code calling through
                ' IPDetObjWithUnitNum.UnitNum only to display the number.
                If m_ClaimLn3rdPartyNum Is Nothing Then m_ClaimLn3rdPartyNum = New IdValue
                Return m_ClaimLn3rdPartyNum
            End Get
            Set(value As IdValue)
                ' If Nothing is stored here, the next read of UnitNum replaces it with a new
                ' IdValue. Callers therefore never get Nothing back from this property.
                SetFieldValue(m_ClaimLn3rdPartyNum, value, "ClaimLn3rdPartyNum")
            End Set
        End Property

        Public Property PartyDescription() As [String]
            Get
                Return m_PartyDescription
            End Get
            Set(value As [String])
                ' The setter does no trimming, so a value of "  " is stored as given. Only
                ' OnSerializingMethod treats it as blank.
                SetFieldValue(m_PartyDescription, value, "PartyDescription")
            End Set
        End Property

        Public Property CarrierClaimNumber() As [String]
            Get
                Return m_CarrierClaimNumber
            End Get
            Set(value As [String])
                SetFieldValue(m_CarrierClaimNumber, value, "CarrierClaimNumber")
            End Set
        End Property
        ''' <summary>
        ''' VersionId is set on its own. Neither this getter nor setter touches PolicyId or
        ''' PolicyImageNum, so the three must be assigned one at a time.
        ''' </summary>
        Public Property VersionId() As [Int32]
            Get
                Return m_VersionId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_VersionId, value, "VersionId")
            End Set
        End Property

        ''' <summary>
        ''' The brackets only escape the identifier and do not change the property's name, so
        ''' callers still write PolicyId.
        ''' </summary>
        Public Property [PolicyId]() As [Int32]
            Get
                Return m_PolicyId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property

        Public Property PolicyImageNum() As [Int32]
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As [Int32])
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        Public Property InjuryDescription() As [String]
            Get
                Return m_InjuryDescription
            End Get
            Set(value As [String])
                SetFieldValue(m_InjuryDescription, value, "InjuryDescription")
            End Set
        End Property

        Public Property Injury() As [Boolean]
            Get
                Return m_Injury
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_Injury, value, "Injury")
            End Set
        End Property

        Public Property OtherInfo() As [String]
            Get
                Return m_OtherInfo
            End Get
            Set(value As [String])
                SetFieldValue(m_OtherInfo, value, "OtherInfo")
            End Set
        End Property

        Public Property PropertyIsVehicle() As [Boolean]
            Get
                Return m_PropertyIsVehicle
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_PropertyIsVehicle, value, "PropertyIsVehicle")
            End Set
        End Property

        ''' <summary>
        ''' ClaimLnVehicleNum is a single number kept apart from the Vehicles collection. Setting it
        ''' does not add to or look up Vehicles, and changing Vehicles does not update it.
        ''' </summary>
        Public Property ClaimLnVehicleNum() As Int32
            Get
                Return m_ClaimLnVehicleNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLnVehicleNum, value, "ClaimLnVehicleNum")
            End Set
        End Property

        Public Property ClaimLnAircraftNum() As Int32
            Get
                Return m_ClaimLnAircraftNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLnAircraftNum, value, "ClaimLnAircraftNum")
            End Set
        End Property

        <DataMember(Name:="Vehicles", EmitDefaultValue:=False)>
        Protected m_Vehicles As InsCollection(Of LnVehicle)
        ''' <summary>
        ''' The collection getters below never return Nothing. On the first read each one stores a
        ''' new empty collection directly in its field, without SetFieldValue.
        ''' </summary>
        Public Property Vehicles() As InsCollection(Of LnVehicle)
            Get
                ' On the first read Vehicles is created empty, so a caller can add to the returned
                ' collection at once. Once the field is no longer Nothing, an empty Vehicles
                ' element is written instead of being omitted.
                If m_Vehicles Is Nothing Then m_Vehicles = New InsCollection(Of LnVehicle)
                Return m_Vehicles
            End Get
            Set
                ' The setter has no parameter list, so it uses the implicit value parameter.
                ' Unlike most setters in this class, it passes a fourth argument, False, to
                ' SetFieldValue; the Properties, Aircrafts, Airports, Employer, Preparer and
                ' DigitalPayments setters do the same.
                SetFieldValue(m_Vehicles, value, "Vehicles", False)
            End Set
        End Property
        <DataMember(Name:="Properties", EmitDefaultValue:=False)>
        Protected m_Properties As InsCollection(Of LnProperty)
        Public Property Properties() As InsCollection(Of LnProperty)
            Get
                ' Same lazy pattern as Vehicles. Reading Properties, including through the
                ' Children registry, leaves an empty collection that will then be serialized.
                If m_Properties Is Nothing Then m_Properties = New InsCollection(Of LnProperty)
                Return m_Properties
            End Get
            Set
                SetFieldValue(m_Properties, value, "Properties", False)
            End Set
        End Property
        <DataMember(Name:="Aircrafts", EmitDefaultValue:=False)>
        Protected m_Aircrafts As InsCollection(Of LnAircraft)
        Public Property Aircrafts() As InsCollection(Of LnAircraft)
            Get
                ' The getter creates an empty collection on read, but Children does not register
                ' Aircrafts. Walking the registry therefore never creates this one; only a direct
                ' read does.
                If m_Aircrafts Is Nothing Then m_Aircrafts = New InsCollection(Of LnAircraft)
                Return m_Aircrafts
            End Get
            Set(value As InsCollection(Of LnAircraft))
                SetFieldValue(m_Aircrafts, value, "aircrafts", False)
            End Set
        End Property

        <DataMember(Name:="Airports", EmitDefaultValue:=False)>
        Protected m_Airports As InsCollection(Of LnAirport)
        Public Property Airports() As InsCollection(Of LnAirport)
            Get
                ' As with Aircrafts, only a direct read of Airports creates the collection,
                ' because the Children registry has no entry for it.
                If m_Airports Is Nothing Then m_Airports = New InsCollection(Of LnAirport)
                Return m_Airports
            End Get
            Set
                SetFieldValue(m_Airports, value, "Airports", False)
            End Set
        End Property

        ''' <summary>
        ''' ClaimLnPropertyNum is independent of the Properties collection and of
        ''' PropertyDescription. Setting the number does not change either of them.
        ''' </summary>
        Public Property ClaimLnPropertyNum() As Int32
            Get
                Return m_ClaimLnPropertyNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLnPropertyNum, value, "ClaimLnPropertyNum")
            End Set
        End Property

        Public Property ClaimLnAirportNum() As Int32
            Get
                Return m_ClaimLnAirportNum
            End Get
            Set(value As Int32)
                SetFieldValue(m_ClaimLnAirportNum, value, "ClaimLnAirportNum")
            End Set
        End Property

        Public Property PropertyDescription() As [String]
            Get
                Return m_PropertyDescription
            End Get
            Set(value As [String])
                SetFieldValue(m_PropertyDescription, value, "PropertyDescription")
            End Set
        End Property

        Public Property PropertyInsured() As [Boolean]
            Get
                Return m_PropertyInsured
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_PropertyInsured, value, "PropertyInsured")
            End Set
        End Property

        Public Property CompanyId() As [Int32]
            Get
                Return m_CompanyId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_CompanyId, value, "CompanyId")
            End Set
        End Property

        Public Property AgencyId() As [Int32]
            Get
                Return m_AgencyId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_AgencyId, value, "AgencyId")
            End Set
        End Property

        Public Property AgencyProducerId() As [Int32]
            Get
                Return m_AgencyProducerId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_AgencyProducerId, value, "AgencyProducerId")
            End Set
        End Property

        Public Property PolicyNumber() As [String]
            Get
                Return m_PolicyNumber
            End Get
            Set(value As [String])
                SetFieldValue(m_PolicyNumber, value, "PolicyNumber")
            End Set
        End Property

        Public Property ClaimCarrierId() As [Int32]
            Get
                Return m_ClaimCarrierId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimCarrierId, value, "ClaimCarrierId")
            End Set
        End Property

        Public Property ClaimCarrierAdjusterId() As [Int32]
            Get
                Return m_ClaimCarrierAdjusterId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimCarrierAdjusterId, value, "ClaimCarrierAdjusterId")
            End Set
        End Property

        Public Property BIInjury() As [Boolean]
            Get
                Return m_BIInjury
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_BIInjury, value, "BIInjury")
            End Set
        End Property

        Public Property ABInjury() As [Boolean]
            Get
                Return m_ABInjury
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_ABInjury, value, "ABInjury")
            End Set
        End Property

        Public Property RelationshipId() As [Int32]
            Get
                Return m_RelationshipId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_RelationshipId, value, "RelationshipId")
            End Set
        End Property

        Public Property ClaimantTypeId() As [Int32]
            Get
                Return m_ClaimantTypeId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimantTypeId, value, "ClaimantTypeId")
            End Set
        End Property

        Public Property CarrierRemark() As [String]
            Get
                Return m_CarrierRemark
            End Get
            Set(value As [String])
                SetFieldValue(m_CarrierRemark, value, "CarrierRemark")
            End Set
        End Property

        Public Property CarrierPolicyNumber() As [String]
            Get
                Return m_CarrierPolicyNumber
            End Get
            Set(value As [String])
                SetFieldValue(m_CarrierPolicyNumber, value, "CarrierPolicyNumber")
            End Set
        End Property

        Public Property DriverNum() As [Int32]
            Get
                Return m_DriverNum
            End Get
            Set(value As [Int32])
                SetFieldValue(m_DriverNum, value, "DriverNum")
            End Set
        End Property

        Public Property PilotNum() As [Int32]
            Get
                Return m_PilotNum
            End Get
            Set(value As [Int32])
                SetFieldValue(m_PilotNum, value, "PilotNum")
            End Set
        End Property

        Public Property ApplicantNum() As [Int32]
            Get
                Return m_ApplicantNum
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ApplicantNum, value, "ApplicantNum")
            End Set
        End Property

        Public Property AdditionalPolicyholderNum() As [Int32]
            Get
                Return m_AdditionalPolicyholderNum
            End Get
            Set(value As [Int32])
                SetFieldValue(m_AdditionalPolicyholderNum, value, "AdditionalPolicyholderNum")
            End Set
        End Property

        Public Property ExternalUnitId() As [String]
            Get
                Return m_ExternalUnitId
            End Get
            Set(value As [String])
                SetFieldValue(m_ExternalUnitId, value, "ExternalUnitId")
            End Set
        End Property
        Public Property ClaimPayeeId() As [Int32]
            Get
                Return m_ClaimPayeeId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId")
            End Set
        End Property

        ''' <summary>
        ''' ByVal is written out here but is already the default for VB parameters, so this setter
        ''' behaves like the others.
        ''' </summary>
        Public Property DriverExcludeTypeDescription() As String
            Get
                Return m_DriverExcludeTypeDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DriverExcludeTypeDescription, value, "DriverExcludeTypeDescription")
            End Set
        End Property

        Public Property DriverExcludeTypeId() As Int32
            Get
                Return m_DriverExcludeTypeId
            End Get
            Set(Value As Int32)
                ' The parameter is spelled Value here. VB names are not case-sensitive, so it is
                ' the same parameter named value elsewhere.
                SetFieldValue(m_DriverExcludeTypeId, Value, "DriverExcludeTypeId")
            End Set
        End Property

        Public Property Dependents() As [Int32]
            Get
                Return m_Dependents
            End Get
            Set(value As [Int32])
                SetFieldValue(m_Dependents, value, "Dependents")
            End Set
        End Property

        Public Property Occupation() As [String]
            Get
                Return m_Occupation
            End Get
            Set(value As [String])
                SetFieldValue(m_Occupation, value, "Occupation")
            End Set
        End Property

        Public Property NCCIClassCode() As [String]
            Get
                Return m_NCCIClassCode
            End Get
            Set(value As [String])
                SetFieldValue(m_NCCIClassCode, value, "NCCIClassCode")
            End Set
        End Property

        Public Property DateHired() As InsDateTime
            Get
                Return m_DateHired
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DateHired, value, "DateHired")
            End Set
        End Property

        Public Property StateOfHire() As [Int32]
            Get
                Return m_StateOfHire
            End Get
            Set(value As [Int32])
                SetFieldValue(m_StateOfHire, value, "StateOfHire")
            End Set
        End Property

        Public Property HoursPerDay() As [Int32]
            Get
                Return m_HoursPerDay
            End Get
            Set(value As [Int32])
                SetFieldValue(m_HoursPerDay, value, "HoursPerDay")
            End Set
        End Property

        Public Property DaysPerWeek() As [Int32]
            Get
                Return m_DaysPerWeek
            End Get
            Set(value As [Int32])
                SetFieldValue(m_DaysPerWeek, value, "DaysPerWeek")
            End Set
        End Property

        Public Property PaidDayOfInjury() As InsDateTime
            Get
                Return m_PaidDayOfInjury
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_PaidDayOfInjury, value, "PaidDayOfInjury")
            End Set
        End Property

        Public Property SalaryContinued() As [Boolean]
            Get
                Return m_SalaryContinued
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_SalaryContinued, value, "SalaryContinued")
            End Set
        End Property

        Public Property EmployerNotifiedDate() As InsDateTime
            Get
                Return m_EmployerNotifiedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EmployerNotifiedDate, value, "EmployerNotifiedDate")
            End Set
        End Property

        Public Property ClaimantInjuredBodyPartCategoryId() As [Int32]
            Get
                Return m_ClaimantInjuredBodyPartCategoryId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimantInjuredBodyPartCategoryId, value, "ClaimantInjuredBodyPartCategoryId")
            End Set
        End Property

        Public Property ClaimantInjuredBodyPartId() As [Int32]
            Get
                Return m_ClaimantInjuredBodyPartId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimantInjuredBodyPartId, value, "ClaimantInjuredBodyPartId")
            End Set
        End Property

        Public Property ClaimantNatureOfInjuryCategoryId() As [Int32]
            Get
                Return m_ClaimantNatureOfInjuryCategoryId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimantNatureOfInjuryCategoryId, value, "ClaimantNatureOfInjuryCategoryId")
            End Set
        End Property

        Public Property ClaimantNatureOfInjuryId() As [Int32]
            Get
                Return m_ClaimantNatureOfInjuryId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimantNatureOfInjuryId, value, "ClaimantNatureOfInjuryId")
            End Set
        End Property

        Public Property WorkersCompNatureOfInjuryTypeId() As [Int32]
            Get
                Return m_WorkersCompNatureOfInjuryTypeId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_WorkersCompNatureOfInjuryTypeId, value, "WorkersCompNatureOfInjuryTypeId")
            End Set
        End Property

        Public Property ClaimantCauseOfInjuryCategoryTypeId() As [Int32]
            Get
                Return m_ClaimantCauseOfInjuryCategoryTypeId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimantCauseOfInjuryCategoryTypeId, value, "ClaimantCauseOfInjuryCategoryTypeId")
            End Set
        End Property

        Public Property ClaimantCauseOfInjuryTypeId() As [Int32]
            Get
                Return m_ClaimantCauseOfInjuryTypeId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimantCauseOfInjuryTypeId, value, "ClaimantCauseOfInjuryTypeId")
            End Set
        End Property

        Public Property LastWorkDate() As InsDateTime
            Get
                Return m_LastWorkDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_LastWorkDate, value, "LastWorkDate")
            End Set
        End Property

        Public Property TimeWorkBegin() As InsDateTime
            Get
                Return m_TimeWorkBegin
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_TimeWorkBegin, value, "TimeWorkBegin")
            End Set
        End Property

        Public Property DateOfDisability() As InsDateTime
            Get
                Return m_DateOfDisability
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DateOfDisability, value, "DateOfDisability")
            End Set
        End Property

        Public Property DateOfReturn() As InsDateTime
            Get
                Return m_DateOfReturn
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DateOfReturn, value, "DateOfReturn")
            End Set
        End Property

        Public Property EstimatedDateOfReturn() As InsDateTime
            Get
                Return m_EstimatedDateOfReturnDateOfReturn
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_EstimatedDateOfReturnDateOfReturn, value, "EstimatedDateOfReturn")
            End Set
        End Property

        Public Property DateOfDeath() As InsDateTime
            Get
                Return m_DateOfDeath
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_DateOfDeath, value, "DateOfDeath")
            End Set
        End Property
        Public Property OccurredOnPremises() As [Boolean]
            Get
                Return m_OccurredOnPremises
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_OccurredOnPremises, value, "OccurredOnPremises")
            End Set
        End Property

        Public Property DepartmentOfLocation() As [String]
            Get
                Return m_DepartmentOfLocation
            End Get
            Set(value As [String])
                SetFieldValue(m_DepartmentOfLocation, value, "DepartmentOfLocation")
            End Set
        End Property

        Public Property EquipmentInvolved() As [String]
            Get
                Return m_EquipmentInvolved
            End Get
            Set(value As [String])
                SetFieldValue(m_EquipmentInvolved, value, "EquipmentInvolved")
            End Set
        End Property

        Public Property ActivityInvolved() As [String]
            Get
                Return m_ActivityInvolved
            End Get
            Set(value As [String])
                SetFieldValue(m_ActivityInvolved, value, "ActivityInvolved")
            End Set
        End Property

        Public Property ProcessInvolved() As [String]
            Get
                Return m_ProcessInvolved
            End Get
            Set(value As [String])
                SetFieldValue(m_ProcessInvolved, value, "ProcessInvolved")
            End Set
        End Property

        Public Property ClaimCareProviderId() As [Int32]
            Get
                Return m_ClaimCareProviderId
            End Get
            Set(value As [Int32])
                SetFieldValue(m_ClaimCareProviderId, value, "ClaimCareProviderId")
            End Set
        End Property

        Public Property AdministratorNotifiedDate() As InsDateTime
            Get
                Return m_AdministratorNotifiedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_AdministratorNotifiedDate, value, "AdministratorNotifiedDate")
            End Set
        End Property

        Public Property PreparedDate() As InsDateTime
            Get
                Return m_PreparedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_PreparedDate, value, "PreparedDate")
            End Set
        End Property

        Public Property Wage() As [String]
            Get
                Return m_Wage
            End Get
            Set(value As [String])
                SetFieldValue(m_Wage, value, "Wage")
            End Set
        End Property

        ''' <summary>
        ''' Reading Employer creates and keeps an empty ClaimEntity without SetFieldValue. After
        ''' that, m_Employer is no longer Nothing, so EmitDefaultValue:=False stops omitting it and
        ''' an empty Employer is written on the next serialization. Preparer and PrintDistribution
        ''' behave the same way.
        ''' </summary>
        Public Property Employer() As ClaimEntity
            Get
                If m_Employer Is Nothing Then m_Employer = New ClaimEntity()
                Return m_Employer
            End Get
            Set(value As ClaimEntity)
                ' The setter replaces the whole ClaimEntity. A caller that read Employer earlier
                ' and kept the reference still holds the old object after this set.
                SetFieldValue(m_Employer, value, "Employer", False)
            End Set
        End Property

        Public Property Preparer() As ClaimEntity
            Get
                If m_Preparer Is Nothing Then m_Preparer = New ClaimEntity()
                Return m_Preparer
            End Get
            Set(value As ClaimEntity)
                SetFieldValue(m_Preparer, value, "Preparer", False)
            End Set
        End Property

        Public Property WorkComp() As [Boolean]
            Get
                Return m_WorkComp
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_WorkComp, value, "WorkComp")
            End Set
        End Property

        Public Property ContactedDate() As InsDateTime
            Get
                Return m_ContactedDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ContactedDate, value, "ContactedDate")
            End Set
        End Property

        Public Property Contacted() As [Boolean]
            Get
                Return m_Contacted
            End Get
            Set(value As [Boolean])
                SetFieldValue(m_Contacted, value, "Contacted")
            End Set
        End Property

        <DataMember(Name:="Features", EmitDefaultValue:=False)>
        Protected m_Features As InsCollection(Of LnFeature)
        Public Property Features() As InsCollection(Of LnFeature)
            Get
                ' The block form of If does the same as the one-line lazy checks elsewhere.
                ' Features is absent from Children, so only direct reads create it.
                If m_Features Is Nothing Then
                    m_Features = New InsCollection(Of LnFeature)
                End If
                Return m_Features
            End Get
            Set(value As InsCollection(Of LnFeature))
                SetFieldValue(m_Features, value, "Features")
            End Set
        End Property

        Public Property Insured1() As Boolean
            Get
                Return m_Insured1
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Insured1, value, "Insured1")
            End Set
        End Property

        Public Property Insured2() As Boolean
            Get
                Return m_Insured2
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Insured2, value, "Insured2")
            End Set
        End Property

        Public Property ISOInvalidData() As Boolean
            Get
                Return m_ISOInvalidData
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ISOInvalidData, value, "ISOInvalidData")
            End Set
        End Property

        ''' <summary>
        ''' Unlike Employer and Preparer, this getter has no lazy default, so it returns Nothing
        ''' when no account has been set.
        ''' </summary>
        Public Property PolicyHolderEFTAccount() As EFT.EftAccountPolicyHolder
            Get
                ' The field is returned directly, so callers must check for Nothing before using
                ' the account.
                Return m_PolicyHolderEFTAccount
            End Get
            Set(value As EFT.EftAccountPolicyHolder)
                SetFieldValue(m_PolicyHolderEFTAccount, value, "PolicyHolderEFTAccount")
            End Set
        End Property

        Public Property IsRepresented() As Boolean
            Get
                Return m_IsRepresented
            End Get
            Set(ByVal value As Boolean)
                ' Only m_IsRepresented changes here. The representative id, type id and attorney
                ' id keep their values when this flag changes.
                SetFieldValue(m_IsRepresented, value, "IsRepresented")
            End Set
        End Property

        Public Property ClaimantRepresentativeId() As Int32
            Get
                Return m_representative_Id
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_representative_Id, value, "ClaimantRepresentativeId")
            End Set
        End Property

        Public Property ClaimantRepresentativeTypeId() As Int32
            Get
                Return m_representative_type_id
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_representative_type_id, value, "ClaimantRepresentativeTypeId")
            End Set
        End Property

        Public Property ClaimantRepAttorneyId() As Int32
            Get
                Return m_claimattorney_num
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_claimattorney_num, value, "ClaimantRepAttorneyId")
            End Set
        End Property

        Public Property PrintDistribution() As ClaimPrintDistribution
            Get
                ' Reading PrintDistribution creates and stores an empty ClaimPrintDistribution.
                ' From then on it appears in serialized output even if nothing was put into it.
                If m_PrintDistribution Is Nothing Then m_PrintDistribution = New ClaimPrintDistribution
                Return m_PrintDistribution
            End Get
            Set(ByVal value As ClaimPrintDistribution)
                SetFieldValue(m_PrintDistribution, value, "PrintDistribution")
            End Set
        End Property

        <DataMember(Name:="DigitalPayments", EmitDefaultValue:=False)>
        Protected m_DigitalPayments As InsCollection(Of ThirdPartyDigitalPayment)
        Public Property DigitalPayments() As InsCollection(Of ThirdPartyDigitalPayment)
            Get
                ' Reading DigitalPayments, directly or through Children, leaves an empty
                ' collection in place of Nothing.
                If m_DigitalPayments Is Nothing Then m_DigitalPayments = New InsCollection(Of ThirdPartyDigitalPayment)
                Return m_DigitalPayments
            End Get
            Set
                ' Value here is the implicit setter parameter. VB treats Value and value as the
                ' same name.
                SetFieldValue(m_DigitalPayments, Value, "DigitalPayments", False)
            End Set
        End Property

        Public Property DeptLaborCaseNum() As [String]
            Get
                Return m_DeptLaborCaseNum
            End Get
            Set(value As [String])
                SetFieldValue(m_DeptLaborCaseNum, value, "DeptLaborCaseNum")
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized keeps this cache out of binary serialization, and without a DataMember it
        ''' is also outside the data contract. A copy arriving by either path starts with Nothing
        ''' here and rebuilds the registry on first access.
        ''' </summary>
        <NonSerialized> Private m_Children As Children(Of ThirdParty)
        ''' <summary>
        ''' The registry is built once per instance and then reused. MyBase.Children is handed to
        ''' the constructor. The accessor lambdas take the ThirdParty as x and do not capture Me.
        ''' Aircrafts, Airports, Features and PrintDistribution are not registered here.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' A new registry is built only while m_Children is Nothing, which is the case on a
                ' fresh object and on any deserialized copy. After that, each call returns the
                ' same instance.
                If m_Children Is Nothing Then
                    ' MyBase.Children is read only on this first access. The registrations below
                    ' are added to a registry built around it, so base entries and these entries
                    ' are reached through one object.
                    m_Children = New Children(Of ThirdParty)(MyBase.Children)
                    ' The getters for Vehicles, Properties, Employer, Preparer and DigitalPayments
                    ' go through the lazy properties. Walking the children therefore creates an
                    ' empty collection or ClaimEntity for any of these that was Nothing.
                    m_Children.Add(Of InsCollection(Of LnVehicle))("Vehicles", Function(x) x.Vehicles, Sub(x, y) x.Vehicles = y)
                    ' Each entry gives a key, a getter taking the ThirdParty and a setter taking
                    ' the ThirdParty and the new value. The setter lambdas go through the public
                    ' properties, so they call SetFieldValue just as direct assignment does.
                    m_Children.Add(Of InsCollection(Of LnProperty))("Properties", Function(x) x.Properties, Sub(x, y) x.Properties = y)
                    ' Employer and Preparer are single ClaimEntity children, not collections.
                    ' Because their getters create an empty entity, reading these entries never
                    ' yields Nothing.
                    m_Children.Add(Of ClaimEntity)("Employer", Function(x) x.Employer, Sub(x, y) x.Employer = y)
                    m_Children.Add(Of ClaimEntity)("Preparer", Function(x) x.Preparer, Sub(x, y) x.Preparer = y)
                    ' This entry reads and writes m_PolicyHolderEFTAccount directly, and that
                    ' member has no lazy default, so this child can be Nothing. Unlike the other
                    ' entries, its key is the field name rather than a property name.
                    m_Children.Add(Of EFT.EftAccountPolicyHolder)("m_PolicyHolderEFTAccount", Function(x) x.m_PolicyHolderEFTAccount, Sub(x, y) x.m_PolicyHolderEFTAccount = y)
                    ' DigitalPayments is registered last. Reading it here creates an empty
                    ' collection on a record that had none.
                    m_Children.Add(Of InsCollection(Of ThirdPartyDigitalPayment))("DigitalPayments", Function(x) x.DigitalPayments, Sub(x, y) x.DigitalPayments = y)
                End If

                ' The registry is returned as the base Children type. Code needing the
                ' ThirdParty-typed registry holds it only through this cast-free path inside the
                ' class.
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Every DataMember here uses
        ''' EmitDefaultValue:=False, which omits a string member only when it is Nothing. An empty
        ''' string is not Nothing and would be written out, so blank text is set to Nothing first.
        ''' Whitespace counts as blank, so a PartyDescription of "   " is dropped exactly like "".
        ''' </summary>
        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This list must match the lists in OnSerializedMethod and OnDeserializedMethod field
            ' for field. A string added here but not to the other two would be left Nothing on the
            ' live object after it is serialized.
            If String.IsNullOrWhiteSpace(m_PartyDescription) Then m_PartyDescription = Nothing
            If String.IsNullOrWhiteSpace(m_CarrierClaimNumber) Then m_CarrierClaimNumber = Nothing
            If String.IsNullOrWhiteSpace(m_InjuryDescription) Then m_InjuryDescription = Nothing
            If String.IsNullOrWhiteSpace(m_OtherInfo) Then m_OtherInfo = Nothing
            If String.IsNullOrWhiteSpace(m_PropertyDescription) Then m_PropertyDescription = Nothing
            If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
            If String.IsNullOrWhiteSpace(m_CarrierRemark) Then m_CarrierRemark = Nothing
            If String.IsNullOrWhiteSpace(m_CarrierPolicyNumber) Then m_CarrierPolicyNumber = Nothing
            ' m_ExternalUnitId can already be Nothing here if it was never set. IsNullOrWhiteSpace
            ' treats Nothing as blank, so the field simply stays Nothing.
            If String.IsNullOrWhiteSpace(m_ExternalUnitId) Then m_ExternalUnitId = Nothing
            If String.IsNullOrWhiteSpace(m_DriverExcludeTypeDescription) Then m_DriverExcludeTypeDescription = Nothing
            If String.IsNullOrWhiteSpace(m_Occupation) Then m_Occupation = Nothing
            If String.IsNullOrWhiteSpace(m_NCCIClassCode) Then m_NCCIClassCode = Nothing
            If String.IsNullOrWhiteSpace(m_DepartmentOfLocation) Then m_DepartmentOfLocation = Nothing
            If String.IsNullOrWhiteSpace(m_EquipmentInvolved) Then m_EquipmentInvolved = Nothing
            If String.IsNullOrWhiteSpace(m_ActivityInvolved) Then m_ActivityInvolved = Nothing
            If String.IsNullOrWhiteSpace(m_ProcessInvolved) Then m_ProcessInvolved = Nothing
            ' m_DeptLaborCaseNum is absent from this list, so an empty DeptLaborCaseNum is written
            ' as an empty string, while a Nothing one is omitted.
            If String.IsNullOrWhiteSpace(m_Wage) Then m_Wage = Nothing
            ' The twelve InsDateTime fields follow the same pattern through IsEmpty and
            ' SetToNothing. The same twelve must be restored with IsNothing and SetToEmpty in both
            ' methods below.
            If m_DateHired.IsEmpty Then m_DateHired.SetToNothing()
            ' For example, an unset PaidDayOfInjury that reports IsEmpty becomes Nothing here and
            ' is omitted from the output. OnSerializedMethod then sets it back to empty.
            If m_PaidDayOfInjury.IsEmpty Then m_PaidDayOfInjury.SetToNothing()
            If m_EmployerNotifiedDate.IsEmpty Then m_EmployerNotifiedDate.SetToNothing()
            If m_LastWorkDate.IsEmpty Then m_LastWorkDate.SetToNothing()
            If m_TimeWorkBegin.IsEmpty Then m_TimeWorkBegin.SetToNothing()
            If m_DateOfDisability.IsEmpty Then m_DateOfDisability.SetToNothing()
            If m_DateOfReturn.IsEmpty Then m_DateOfReturn.SetToNothing()
            If m_EstimatedDateOfReturnDateOfReturn.IsEmpty Then m_EstimatedDateOfReturnDateOfReturn.SetToNothing()
            If m_DateOfDeath.IsEmpty Then m_DateOfDeath.SetToNothing()
            If m_AdministratorNotifiedDate.IsEmpty Then m_AdministratorNotifiedDate.SetToNothing()
            If m_PreparedDate.IsEmpty Then m_PreparedDate.SetToNothing()
            If m_ContactedDate.IsEmpty Then m_ContactedDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after the object has been written and undoes OnSerializingMethod, so code that
        ''' keeps using this instance sees String.Empty and empty dates again instead of Nothing.
        ''' The round trip is not exact: whitespace-only text was set to Nothing before writing, so
        ''' "   " comes back as "" on the live object.
        ''' </summary>
        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' This runs after writing is done, so the output already reflects the Nothing values.
            ' The restoring here affects only the object in memory. Like the other two callbacks,
            ' it also runs under binary serialization because the class is marked Serializable.
            If m_PartyDescription Is Nothing Then m_PartyDescription = String.Empty
            If m_CarrierClaimNumber Is Nothing Then m_CarrierClaimNumber = String.Empty
            If m_InjuryDescription Is Nothing Then m_InjuryDescription = String.Empty
            If m_OtherInfo Is Nothing Then m_OtherInfo = String.Empty
            If m_PropertyDescription Is Nothing Then m_PropertyDescription = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CarrierRemark Is Nothing Then m_CarrierRemark = String.Empty
            If m_CarrierPolicyNumber Is Nothing Then m_CarrierPolicyNumber = String.Empty
            ' m_ExternalUnitId has no initializer, so ExternalUnitId can return Nothing before the
            ' first serialization and String.Empty after it. Callers should handle both.
            If m_ExternalUnitId Is Nothing Then m_ExternalUnitId = String.Empty
            ' Each line restores only a field that is Nothing. A field that held text before
            ' serializing was never changed, so it is left alone.
            If m_DriverExcludeTypeDescription Is Nothing Then m_DriverExcludeTypeDescription = String.Empty
            If m_Occupation Is Nothing Then m_Occupation = String.Empty
            If m_NCCIClassCode Is Nothing Then m_NCCIClassCode = String.Empty
            If m_DepartmentOfLocation Is Nothing Then m_DepartmentOfLocation = String.Empty
            If m_EquipmentInvolved Is Nothing Then m_EquipmentInvolved = String.Empty
            If m_ActivityInvolved Is Nothing Then m_ActivityInvolved = String.Empty
            If m_ProcessInvolved Is Nothing Then m_ProcessInvolved = String.Empty
            If m_Wage Is Nothing Then m_Wage = String.Empty
            ' Dates set to Nothing by OnSerializingMethod come back through SetToEmpty. A date
            ' that held a value was not changed and is untouched.
            If m_DateHired.IsNothing Then m_DateHired.SetToEmpty()
            If m_PaidDayOfInjury.IsNothing Then m_PaidDayOfInjury.SetToEmpty()
            If m_EmployerNotifiedDate.IsNothing Then m_EmployerNotifiedDate.SetToEmpty()
            If m_LastWorkDate.IsNothing Then m_LastWorkDate.SetToEmpty()
            If m_TimeWorkBegin.IsNothing Then m_TimeWorkBegin.SetToEmpty()
            If m_DateOfDisability.IsNothing Then m_DateOfDisability.SetToEmpty()
            If m_DateOfReturn.IsNothing Then m_DateOfReturn.SetToEmpty()
            If m_EstimatedDateOfReturnDateOfReturn.IsNothing Then m_EstimatedDateOfReturnDateOfReturn.SetToEmpty()
            If m_DateOfDeath.IsNothing Then m_DateOfDeath.SetToEmpty()
            If m_AdministratorNotifiedDate.IsNothing Then m_AdministratorNotifiedDate.SetToEmpty()
            If m_PreparedDate.IsNothing Then m_PreparedDate.SetToEmpty()
            If m_ContactedDate.IsNothing Then m_ContactedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Members left out of the incoming data stay Nothing, because the DataContractSerializer
        ''' creates the object without running field initializers or constructors. This restores the
        ''' String.Empty and empty-date defaults the rest of the class expects. It mirrors
        ''' OnSerializedMethod and must stay in step with it.
        ''' </summary>
        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' A member missing from the incoming data, such as a PartyDescription that was omitted
            ' because it was blank, is Nothing here and becomes String.Empty.
            If m_PartyDescription Is Nothing Then m_PartyDescription = String.Empty
            If m_CarrierClaimNumber Is Nothing Then m_CarrierClaimNumber = String.Empty
            If m_InjuryDescription Is Nothing Then m_InjuryDescription = String.Empty
            If m_OtherInfo Is Nothing Then m_OtherInfo = String.Empty
            If m_PropertyDescription Is Nothing Then m_PropertyDescription = String.Empty
            If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
            If m_CarrierRemark Is Nothing Then m_CarrierRemark = String.Empty
            If m_CarrierPolicyNumber Is Nothing Then m_CarrierPolicyNumber = String.Empty
            ' On a deserialized object m_ExternalUnitId becomes String.Empty, not Nothing, even
            ' though a new object starts with Nothing. The two paths therefore leave the field in
            ' different states.
            If m_ExternalUnitId Is Nothing Then m_ExternalUnitId = String.Empty
            If m_DriverExcludeTypeDescription Is Nothing Then m_DriverExcludeTypeDescription = String.Empty
            If m_Occupation Is Nothing Then m_Occupation = String.Empty
            If m_NCCIClassCode Is Nothing Then m_NCCIClassCode = String.Empty
            If m_DepartmentOfLocation Is Nothing Then m_DepartmentOfLocation = String.Empty
            If m_EquipmentInvolved Is Nothing Then m_EquipmentInvolved = String.Empty
            If m_ActivityInvolved Is Nothing Then m_ActivityInvolved = String.Empty
            If m_ProcessInvolved Is Nothing Then m_ProcessInvolved = String.Empty
            If m_Wage Is Nothing Then m_Wage = String.Empty
            ' Date members missing from the data become empty through SetToEmpty. Dates that
            ' arrived keep the value read in.
            If m_DateHired.IsNothing Then m_DateHired.SetToEmpty()
            If m_PaidDayOfInjury.IsNothing Then m_PaidDayOfInjury.SetToEmpty()
            If m_EmployerNotifiedDate.IsNothing Then m_EmployerNotifiedDate.SetToEmpty()
            If m_LastWorkDate.IsNothing Then m_LastWorkDate.SetToEmpty()
            If m_TimeWorkBegin.IsNothing Then m_TimeWorkBegin.SetToEmpty()
            If m_DateOfDisability.IsNothing Then m_DateOfDisability.SetToEmpty()
            If m_DateOfReturn.IsNothing Then m_DateOfReturn.SetToEmpty()
            If m_EstimatedDateOfReturnDateOfReturn.IsNothing Then m_EstimatedDateOfReturnDateOfReturn.SetToEmpty()
            If m_DateOfDeath.IsNothing Then m_DateOfDeath.SetToEmpty()
            If m_AdministratorNotifiedDate.IsNothing Then m_AdministratorNotifiedDate.SetToEmpty()
            If m_PreparedDate.IsNothing Then m_PreparedDate.SetToEmpty()
            ' Collections, Employer, Preparer and the Int32 and Boolean fields are not touched
            ' here. The collections and entities are created on first read by their getters, and
            ' missing numbers and flags stay 0 and False.
            If m_ContactedDate.IsNothing Then m_ContactedDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' DetailStatusCode has no DataMember, so it is not part of the data contract. Because the
        ''' class is marked Serializable, its backing field still goes through binary serialization.
        ''' </summary>
        Public Property DetailStatusCode As Integer Implements Interfaces.IPDetObjWithUnitNum.DetailStatusCode
        ''' <summary>
        ''' These private properties back the interface's PolicyId and PolicyImageNum. They read and
        ''' write m_PolicyId and m_PolicyImageNum, the same fields as the public properties.
        ''' </summary>
        Private Property PolicyId1 As Integer Implements Interfaces.IInsPolicyObject.PolicyId
            Get
                ' This reads the same field as the public PolicyId, so both views always agree.
                Return m_PolicyId
            End Get
            Set(value As Integer)
                ' The name passed is "PolicyId", not "PolicyId1", so the change carries the same
                ' name as one made through the public property.
                SetFieldValue(m_PolicyId, value, "PolicyId")
            End Set
        End Property
        Private Property PolicyImageNum1 As Integer Implements Interfaces.IInsPolicyObject.PolicyImageNum
            Get
                Return m_PolicyImageNum
            End Get
            Set(value As Integer)
                ' Like PolicyId1, this writes the shared field m_PolicyImageNum and passes the
                ' public property name.
                SetFieldValue(m_PolicyImageNum, value, "PolicyImageNum")
            End Set
        End Property

        ''' <summary>
        ''' Both this method and ParentUnitNumPropertyName return String.Empty, so this record
        ''' reports no parent unit number field or property name.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            ' An empty string is returned rather than Nothing, so callers can compare it to
            ' String.Empty without a Nothing check.
            Return String.Empty
        End Function

        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            ' Returns the same empty result as ParentUnitNumFieldName. Neither method names a
            ' parent, so parent lookups by name find nothing here.
            Return String.Empty
        End Function

        ''' <summary>
        ''' The parent numbers passed in are not copied onto ClaimLnMasterId, ClaimLnImageNum or
        ''' UnitNum. Those must be set directly.
        ''' </summary>
        Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub
    End Class
End Namespace
