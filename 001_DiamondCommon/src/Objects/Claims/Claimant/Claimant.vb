Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports System.Runtime.CompilerServices
Imports Diamond.Common.Attributes
Imports System.Data
Imports Diamond.Common.Services.ServiceConfiguration
Imports Diamond.Common.Objects.Claims.Policy

Namespace Objects.Claims.Claimant

    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="Claimant")>
    <KnownType(GetType([Claimant]))>
    <DataTable("connection_company", "Claimant", "", New String() {"claimcontrol_id", "claimant_num"})>
    <Entity("ClaimantNameLink", "ClaimantAddressLink", "ClaimantPhoneLink", "ClaimantEmailLink", True, False, False, False, False)>
    Partial Public Class [Claimant]
        Inherits ClaimEntity
        'Members prefixed with "m_ "
        'Public members are in proper case (first letter capitalized)
#Region " Object Members "
        ''' <summary>
        ''' Original is itself a Claimant. A claimant sent with Original set carries that nested
        ''' Claimant in full, including its own Original if one is set. It is left out of the
        ''' payload when Nothing.
        ''' </summary>
        <DataMember(Name:="Original", EmitDefaultValue:=False)>
        Protected [m_Original] As [Claimant]


#End Region

#Region " Object Fields "


        ''' <summary>
        ''' With EmitDefaultValue:=False, a zero, False or Nothing value is left out of the payload
        ''' and read back as that same default. A ClaimControlId of 0 is not sent and arrives as 0.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlId")>
        Protected m_ClaimControlId As Int32


        ''' <summary>
        ''' The class's DataTable attribute lists claimcontrol_id and claimant_num, which are the
        ''' DataField names of m_ClaimControlId and of this field. Renaming either column here means
        ''' changing that attribute too, or the two will no longer match.
        ''' </summary>
        <DataField("claimant_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantNum")>
        Protected m_ClaimantNum As Int32

        ''' <summary>
        ''' Medicare, Medical and Injury travel as nested objects and have no DataField attribute;
        ''' only the scalar fields carry one.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Medicare")>
        Protected m_Medicare As [Medicare]

        ''' <summary>
        ''' Like m_Medicare, this nested object has no initializer and no lazy getter. Medical
        ''' therefore returns Nothing until one is set or arrives in the payload.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Medical")>
        Protected m_Medical As [Medical]

        ''' <summary>
        ''' This field is Nothing until set or received. The Injury getter has no fallback, so
        ''' callers test it for Nothing before reading its members.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Injury")>
        Protected m_Injury As [Injury]

        ''' <summary>
        ''' OnDeserializedMethod does not list this date. On the receiving side it keeps whatever
        ''' state the serializer produced and is never switched to empty.
        ''' </summary>
        <DataField("attorney_involved_date")>
        <DataMember(EmitDefaultValue:=False, Name:="AttorneyInvolvedDate")>
        Protected m_AttorneyInvolvedDate As InsDateTime


        ''' <summary>
        ''' Carries no DataMember, so the data contract leaves the carrier out of the payload.
        ''' Deserialization also skips this New initializer, so the field arrives as Nothing and the
        ''' Carrier getter rebuilds an empty one on first read.
        ''' </summary>
        Protected [m_Carrier] As New [ClaimCarrier]

        ''' <summary>
        ''' A new claimant starts at 0, and 0 is also what an omitted member reads back as. A
        ''' receiver therefore cannot tell a UsersId that was never set from one that was left out
        ''' of the payload.
        ''' </summary>
        <DataField("users_id")>
        <DataMember(EmitDefaultValue:=False, Name:="UsersId")>
        Protected m_UsersId As Int32

        ''' <summary>
        ''' The property, the DataMember and the setter all use the name ClaimantStatusId. Renaming
        ''' the DataMember means changing the string passed by the setter as well.
        ''' </summary>
        <DataField("claimantstatus_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantStatusId")>
        Protected m_ClaimantStatusId As Int32

        ''' <summary>
        ''' is_represented
        ''' </summary>
        <DataField("is_represented")>
        <DataMember(EmitDefaultValue:=False, Name:="is_represented")>
        Protected m_IsRepresented As Boolean
        ''' <summary>
        ''' claimfirmattorney_claimfirm_id
        ''' </summary>
        <DataField("claimfirmattorney_claimfirm_id")>
        <DataMember(EmitDefaultValue:=False, Name:="claimfirmattorney_claimfirm_id")>
        Protected m_representative_Id As Integer
        ''' <summary>
        ''' claim_firm_type_id
        ''' </summary>
        <DataField("claim_firm_type_id", True)>
        <DataMember(EmitDefaultValue:=False, Name:="claim_firm_type_id")>
        Protected m_representative_type_id As Integer
        ''' <summary>
        ''' claimattorney_num
        ''' </summary>
        <DataField("claimattorney_num")>
        <DataMember(EmitDefaultValue:=False, Name:="claimattorney_num")>
        Protected m_claimattorney_num As Integer

        ''' <summary>
        ''' Each id setter changes only its own field. Nothing in this class ties ClaimAttorneyId to
        ''' ClaimantRepresentativeId, ClaimantRepAttorneyId or ClaimFirmId, so related ids are set
        ''' one by one.
        ''' </summary>
        <DataField("claimattorney_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimAttorneyId")>
        Protected m_ClaimAttorneyId As Int32

        ''' <summary>
        ''' This field uses column claimfirm_id. It is separate from claimfirmattorney_claimfirm_id,
        ''' which is held in m_representative_Id and read through ClaimantRepresentativeId.
        ''' </summary>
        <DataField("claimfirm_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimFirmId")>
        Protected m_ClaimFirmId As Int32

        ''' <summary>
        ''' The column is claimfinancials_num, while the DataMember and the property use the longer
        ''' ClaimFinancialsNumber. The setter passes that DataMember name.
        ''' </summary>
        <DataField("claimfinancials_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimFinancialsNumber")>
        Protected m_ClaimFinancialsNumber As Int32

        ''' <summary>
        ''' A plain Int32 id with no initializer. A value of 0 is both the starting value and what a
        ''' receiver reads when the member was left out.
        ''' </summary>
        <DataField("claimanttype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimantTypeId")>
        Protected m_ClaimantTypeId As Int32

        ''' <summary>
        ''' Stored independently of ClaimantTypeId; neither setter reads or changes the other's
        ''' field.
        ''' </summary>
        <DataField("relationship_id")>
        <DataMember(EmitDefaultValue:=False, Name:="RelationshipId")>
        Protected m_RelationshipId As Int32

        ''' <summary>
        ''' The column is claimcarrier_id, but the DataMember name is CarrierId. This id travels in
        ''' the data contract payload while the ClaimCarrier object in m_Carrier has no DataMember,
        ''' so a receiver gets the id alongside an empty Carrier.
        ''' </summary>
        <DataField("claimcarrier_id")>
        <DataMember(EmitDefaultValue:=False, Name:="CarrierId")>
        Protected m_CarrierId As Int32

        ''' <summary>
        ''' Kept apart from m_CarrierId. This class makes no check that the adjuster matches that
        ''' carrier id.
        ''' </summary>
        <DataField("claimcarrieradjuster_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimCarrierAdjusterId")>
        Protected m_ClaimCarrierAdjusterId As Int32

        ''' <summary>
        ''' This is one of four Int32 references, for a vehicle, a property, an aircraft or an
        ''' airport entry. The class does not make them exclusive, so several can be nonzero at
        ''' once.
        ''' </summary>
        <DataField("claimcontrolvehicle_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlVehicleNum")>
        Protected m_ClaimControlVehicleNum As Int32

        ''' <summary>
        ''' Column claimcontrolproperty_num. The PropertyDescription text is held separately in
        ''' m_PropertyDescription and is not derived from this number.
        ''' </summary>
        <DataField("claimcontrolproperty_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlPropertyNum")>
        Protected m_ClaimControlPropertyNum As Int32

        ''' <summary>
        ''' Column claimcontrolaircraft_num. It is independent of m_PilotNum; each setter changes
        ''' only its own field.
        ''' </summary>
        <DataField("claimcontrolaircraft_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlAircraftNum")>
        Protected m_ClaimControlAircraftNum As Int32

        ''' <summary>
        ''' Column claimcontrolairport_num, the last of the four references above. A value of 0 is
        ''' left out of the payload.
        ''' </summary>
        <DataField("claimcontrolairport_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimControlAirportNum")>
        Protected m_ClaimControlAirportNum As Int32

        ''' <summary>
        ''' An Int32 reference kept next to DriverNum and PilotNum. Each has its own column, and
        ''' none is derived from another.
        ''' </summary>
        <DataField("applicant_num")>
        <DataMember(EmitDefaultValue:=False, Name:="ApplicantNum")>
        Protected m_ApplicantNum As Int32


        ''' <summary>
        ''' Column driver_num. DriverExcludeTypeId further down is a separate Int32 and is not
        ''' changed by this field.
        ''' </summary>
        <DataField("driver_num")>
        <DataMember(EmitDefaultValue:=False, Name:="DriverNum")>
        Protected m_DriverNum As Int32

        ''' <summary>
        ''' The DataField name is spelled Pilot_num with a capital P, unlike the lowercase columns
        ''' around it. It is used exactly as written.
        ''' </summary>
        <DataField("Pilot_num")>
        <DataMember(EmitDefaultValue:=False, Name:="PilotNum")>
        Protected m_PilotNum As Int32

        ''' <summary>
        ''' The column is external_unit_identifier, while the DataMember is ExternalUnitId. It is
        ''' one of the sixteen strings the hooks switch to Nothing before writing and back to
        ''' String.Empty afterwards.
        ''' </summary>
        <DataField("external_unit_identifier")>
        <DataMember(EmitDefaultValue:=False, Name:="ExternalUnitId")>
        Protected m_ExternalUnitId As String

        ''' <summary>
        ''' This field has no initializer and is not named in any of the three serialization hooks.
        ''' Its getter returns Nothing on a new claimant, and also on a received one whose payload
        ''' left it out.
        ''' </summary>
        <DataField("external_claimant_identifier")>
        <DataMember(EmitDefaultValue:=False, Name:="ExternalClaimantId")>
        Protected m_ExternalClaimantId As String

        ''' <summary>
        ''' An Int32 in column unit_num, unrelated in code to the string ExternalUnitId. Setting one
        ''' does not change the other.
        ''' </summary>
        <DataField("unit_num")>
        <DataMember(EmitDefaultValue:=False, Name:="UnitNum")>
        Protected m_UnitNum As Int32

        ''' <summary>
        ''' Column claimpayee_id. An id of 0 is not written, and a receiver reads 0.
        ''' </summary>
        <DataField("claimpayee_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimPayeeId")>
        Protected m_ClaimPayeeId As Int32

        ''' <summary>
        ''' This is one of five fields whose DataField carries a second argument of True; the others
        ''' are claim_firm_type_id, adstate, code and status_text. As a Boolean, a False value is
        ''' left out of the payload.
        ''' </summary>
        <DataField("saveforlossnotice", True)>
        <DataMember(EmitDefaultValue:=False, Name:="SaveForLossNotice")>
        Protected m_SaveForLossNotice As Boolean

        ''' <summary>
        ''' These String.Empty initializers do not run when the data contract deserializes, which is
        ''' why OnDeserializedMethod sets them again.
        ''' </summary>
        <DataField("property_dscr")>
        <DataMember(EmitDefaultValue:=False, Name:="PropertyDescription")>
        Protected m_PropertyDescription As String = String.Empty

        ''' <summary>
        ''' Starts as String.Empty. OnSerializingMethod turns "" into Nothing so it is not written,
        ''' and the receiver's OnDeserializedMethod puts String.Empty back, so both sides end with
        ''' "".
        ''' </summary>
        <DataField("carrier_policy_number")>
        <DataMember(EmitDefaultValue:=False, Name:="CarrierPolicyNumber")>
        Protected m_CarrierPolicyNumber As String = String.Empty

        ''' <summary>
        ''' Same round trip as CarrierPolicyNumber: "A12" is written as is, while "  " is sent as
        ''' nothing and ends as String.Empty on both the writing and the receiving side.
        ''' </summary>
        <DataField("carrier_claim_number")>
        <DataMember(EmitDefaultValue:=False, Name:="CarrierClaimNumber")>
        Protected m_CarrierClaimNumber As String = String.Empty

        ''' <summary>
        ''' If the field holds Nothing before writing, it is left out of the payload. It is then
        ''' reset to String.Empty by OnSerializedMethod on the writer and by OnDeserializedMethod on
        ''' the receiver.
        ''' </summary>
        <DataField("carrier_remark")>
        <DataMember(EmitDefaultValue:=False, Name:="CarrierRemark")>
        Protected m_CarrierRemark As String = String.Empty

        ''' <summary>
        ''' Declared Integer, which in Visual Basic is the same type as the Int32 used by the other
        ''' ids.
        ''' </summary>
        <DataField("claimclueoperator_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimClueOperatorId")>
        Protected m_ClaimClueOperatorId As Integer

        ''' <summary>
        ''' Stored as an Int32, unlike the Byte code ids further down, so its value is not limited
        ''' to 0 through 255.
        ''' </summary>
        <DataField("driverexcludetype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="DriverExcludeTypeId")>
        Protected m_DriverExcludeTypeId As Int32

        ''' <summary>
        ''' This field carries the extra True DataField argument. As a string, it also takes part in
        ''' the Nothing and String.Empty switching done by the serialization hooks.
        ''' </summary>
        <DataField("adstate", True)>
        <DataMember(EmitDefaultValue:=False, Name:="ADState")>
        Protected m_ADState As String = String.Empty

        ''' <summary>
        ''' Handled the same way as ADState: the extra True DataField argument, a String.Empty
        ''' start, and conversion of a blank value to Nothing before writing.
        ''' </summary>
        <DataField("code", True)>
        <DataMember(EmitDefaultValue:=False, Name:="Code")>
        Protected m_Code As String = String.Empty

        ''' <summary>
        ''' Unlike ExternalClaimantId, it is in all three hook lists. After any write or read by the
        ''' data contract, the field itself holds String.Empty rather than Nothing.
        ''' </summary>
        <DataField("status_text", True)>
        <DataMember(EmitDefaultValue:=False, Name:="StatusText")>
        Protected m_StatusText As String

        ''' <summary>
        ''' The first of the fourteen dates the hooks toggle. An empty value is switched to its
        ''' nothing state before writing, then back to empty afterwards and on receipt.
        ''' </summary>
        <DataField("statute_of_limitations")>
        <DataMember(EmitDefaultValue:=False, Name:="StatuteOfLimitations")>
        Protected m_StatuteOfLimitations As InsDateTime

        ''' <summary>
        ''' A count held as a whole Integer. A value of 0 dependents is not written and reads back
        ''' as 0.
        ''' </summary>
        <DataField("dependents")>
        <DataMember(EmitDefaultValue:=False, Name:="Dependents")>
        Protected m_Dependents As Integer

        ''' <summary>
        ''' Free text kept alongside OccupationTypeId. No code here derives either one from the
        ''' other.
        ''' </summary>
        <DataField("occupation")>
        <DataMember(EmitDefaultValue:=False, Name:="Occupation")>
        Protected m_Occupation As String = String.Empty

        ''' <summary>
        ''' An Int32 id that is stored and set separately from the Occupation text above.
        ''' </summary>
        <DataField("occupationtype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="OccupationTypeId")>
        Protected m_OccupationTypeId As Int32

        ''' <summary>
        ''' Held as a string, so a code such as "0042" keeps its leading zeros; a numeric field
        ''' would drop it to 42.
        ''' </summary>
        <DataField("ncci_class_code")>
        <DataMember(EmitDefaultValue:=False, Name:="NCCIClassCode")>
        Protected m_NCCIClassCode As String = String.Empty

        ''' <summary>
        ''' One of the fourteen toggled dates. On a received claimant whose payload left it out,
        ''' OnDeserializedMethod sets it to empty.
        ''' </summary>
        <DataField("date_hired")>
        <DataMember(EmitDefaultValue:=False, Name:="DateHired")>
        Protected m_DateHired As InsDateTime

        ''' <summary>
        ''' StateOfHire is mapped to state_id. JurisdictionStateId is a separate field.
        ''' </summary>
        <DataField("state_id")>
        <DataMember(EmitDefaultValue:=False, Name:="StateOfHire")>
        Protected m_StateOfHire As Int32

        ''' <summary>
        ''' Whole hours only. A Double of 7.5 converted to this Int32 becomes 8 under Visual Basic's
        ''' round-half-to-even conversion, and 8.5 also becomes 8.
        ''' </summary>
        <DataField("hours_per_day")>
        <DataMember(EmitDefaultValue:=False, Name:="HoursPerDay")>
        Protected m_HoursPerDay As Int32

        ''' <summary>
        ''' Whole days as an Int32. It is stored independently of HoursPerDay, and this class
        ''' computes nothing from the pair.
        ''' </summary>
        <DataField("days_per_week")>
        <DataMember(EmitDefaultValue:=False, Name:="DaysPerWeek")>
        Protected m_DaysPerWeek As Int32

        ''' <summary>
        ''' Despite the name, this is an InsDateTime and not a Boolean. It is one of the fourteen
        ''' dates the hooks switch between empty and nothing.
        ''' </summary>
        <DataField("paid_day_of_injury")>
        <DataMember(EmitDefaultValue:=False, Name:="PaidDayOfInjury")>
        Protected m_PaidDayOfInjury As InsDateTime

        ''' <summary>
        ''' A Boolean flag. False is left out of the payload and reads back as False.
        ''' </summary>
        <DataField("salary_continued")>
        <DataMember(EmitDefaultValue:=False, Name:="SalaryContinued")>
        Protected m_SalaryContinued As Boolean

        ''' <summary>
        ''' A toggled date. EmployerNotifiedDate and AdministratorNotifiedDate are separate fields,
        ''' and neither is filled from the other.
        ''' </summary>
        <DataField("employer_notified_date")>
        <DataMember(EmitDefaultValue:=False, Name:="EmployerNotifiedDate")>
        Protected m_EmployerNotifiedDate As InsDateTime

        ''' <summary>
        ''' A toggled date with no relation enforced to DateOfDisability or DateOfReturn; each is
        ''' set on its own.
        ''' </summary>
        <DataField("last_work_date")>
        <DataMember(EmitDefaultValue:=False, Name:="LastWorkDate")>
        Protected m_LastWorkDate As InsDateTime

        ''' <summary>
        ''' The column is time_workday_begin. Although it names a time, it is held in the same
        ''' InsDateTime type as the dates and goes through the same empty and nothing switching.
        ''' </summary>
        <DataField("time_workday_begin")>
        <DataMember(EmitDefaultValue:=False, Name:="TimeWorkBegin")>
        Protected m_TimeWorkBegin As InsDateTime

        ''' <summary>
        ''' A toggled date. The class does not check its order against LastWorkDate or DateOfReturn.
        ''' </summary>
        <DataField("date_of_disability")>
        <DataMember(EmitDefaultValue:=False, Name:="DateOfDisability")>
        Protected m_DateOfDisability As InsDateTime

        ''' <summary>
        ''' Stored apart from EstimatedDateOfReturn below. Both are toggled, so either can be empty
        ''' while the other holds a value.
        ''' </summary>
        <DataField("date_of_return")>
        <DataMember(EmitDefaultValue:=False, Name:="DateOfReturn")>
        Protected m_DateOfReturn As InsDateTime

        ''' <summary>
        ''' Toggled like DateOfReturn. Neither setter changes the other's field.
        ''' </summary>
        <DataField("estimated_date_of_return")>
        <DataMember(EmitDefaultValue:=False, Name:="EstimatedDateOfReturn")>
        Protected m_EstimatedDateOfReturn As InsDateTime

        ''' <summary>
        ''' A Boolean in column occurred_on_premises. False is not written.
        ''' </summary>
        <DataField("occurred_on_premises")>
        <DataMember(EmitDefaultValue:=False, Name:="OccurredOnPremises")>
        Protected m_OccurredOnPremises As Boolean

        ''' <summary>
        ''' Starts as String.Empty and is among the strings blanked before writing. A value of "  "
        ''' reaches the receiver as String.Empty.
        ''' </summary>
        <DataField("department_of_location")>
        <DataMember(EmitDefaultValue:=False, Name:="DepartmentOfLocation")>
        Protected m_DepartmentOfLocation As String = String.Empty

        ''' <summary>
        ''' Same blank handling as DepartmentOfLocation. Only a Nothing, empty or whitespace value
        ''' is changed by the hooks; any other text is sent unchanged.
        ''' </summary>
        <DataField("equipment_involved")>
        <DataMember(EmitDefaultValue:=False, Name:="EquipmentInvolved")>
        Protected m_EquipmentInvolved As String = String.Empty

        ''' <summary>
        ''' The hooks never trim, so text such as " lifting " with surrounding spaces is not blank
        ''' and is sent with its spaces.
        ''' </summary>
        <DataField("activity_involved")>
        <DataMember(EmitDefaultValue:=False, Name:="ActivityInvolved")>
        Protected m_ActivityInvolved As String = String.Empty

        ''' <summary>
        ''' Same string handling as the three text fields above. It starts as String.Empty and is
        ''' listed in all three hooks.
        ''' </summary>
        <DataField("process_involved")>
        <DataMember(EmitDefaultValue:=False, Name:="ProcessInvolved")>
        Protected m_ProcessInvolved As String = String.Empty

        ''' <summary>
        ''' An Int32 id in column claimcareprovider_id. A value of 0 is not written and reads back
        ''' as 0.
        ''' </summary>
        <DataField("claimcareprovider_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimCareProviderId")>
        Protected m_ClaimCareProviderId As Int32

        ''' <summary>
        ''' The column is admin_notified_date, while the DataMember and the property spell out
        ''' AdministratorNotifiedDate. The setter passes the DataMember name.
        ''' </summary>
        <DataField("admin_notified_date")>
        <DataMember(EmitDefaultValue:=False, Name:="AdministratorNotifiedDate")>
        Protected m_AdministratorNotifiedDate As InsDateTime

        ''' <summary>
        ''' A toggled date. It relates to Preparer only by name; setting one does not touch the
        ''' other.
        ''' </summary>
        <DataField("prepared_date")>
        <DataMember(EmitDefaultValue:=False, Name:="PreparedDate")>
        Protected m_PreparedDate As InsDateTime

        ''' <summary>
        ''' Wage is held as text; the numeric amount is AverageWeeklyWage, a Decimal.
        ''' </summary>
        <DataField("wage")>
        <DataMember(EmitDefaultValue:=False, Name:="Wage")>
        Protected m_Wage As String = String.Empty

        ''' <summary>
        ''' A Decimal holds an amount such as 612.35 exactly. A value of 0 is left out of the
        ''' payload and reads back as 0.
        ''' </summary>
        <DataField("average_weekly_wage")>
        <DataMember(EmitDefaultValue:=False, Name:="AverageWeeklyWage")>
        Protected m_AverageWeeklyWage As Decimal

        'The employer associated with the claimant.
        <DataMember(EmitDefaultValue:=False, Name:="Employer")>
        Protected m_Employer As ClaimEntity

        'The preparer on the first report
        <DataMember(EmitDefaultValue:=False, Name:="Preparer")>
        Protected m_Preparer As ClaimEntity

        ''' <summary>
        ''' A Boolean flag stored in column workcomp. False is not written.
        ''' </summary>
        <DataField("workcomp")>
        <DataMember(EmitDefaultValue:=False, Name:="WorkComp")>
        Protected m_WorkComp As Boolean

        ''' <summary>
        ''' A Boolean kept apart from the Medicare object in m_Medicare. Setting one does not touch
        ''' the other.
        ''' </summary>
        <DataField("medicare_recipient")>
        <DataMember(EmitDefaultValue:=False, Name:="MedicareRecipient")>
        Protected m_MedicareRecipient As Boolean

        ''' <summary>
        ''' Maps to medicare_waiver_received. The companion MedicareWaiverReceivedChanged is set
        ''' only through its own property, never by this one.
        ''' </summary>
        <DataField("medicare_waiver_received")>
        <DataMember(EmitDefaultValue:=False, Name:="MedicareWaiverReceived")>
        Protected m_MedicareWaiverReceived As Boolean

        ''' <summary>
        ''' Has a DataMember but no DataField, so it travels with the object without a DataField
        ''' mapping, unlike MedicareWaiverReceived above it.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="MedicareWaiverReceivedChanged")>
        Protected m_MedicareWaiverReceivedChanged As Boolean

        ''' <summary>
        ''' Paired with the Contacted flag below, but the class does not keep them consistent.
        ''' Contacted can be False while a date is set, or the reverse.
        ''' </summary>
        <DataField("contacted_date")>
        <DataMember(EmitDefaultValue:=False, Name:="ContactedDate")>
        Protected m_ContactedDate As InsDateTime

        ''' <summary>
        ''' A Boolean in column contacted. False is not written.
        ''' </summary>
        <DataField("contacted")>
        <DataMember(EmitDefaultValue:=False, Name:="Contacted")>
        Protected m_Contacted As Boolean

        ''' <summary>
        ''' Held as a Byte, so only 0 through 255 fit. Converting a larger Integer into it raises an
        ''' OverflowException.
        ''' </summary>
        <DataField("employmentstatustype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="EmploymentStatusTypeId")>
        Protected m_EmploymentStatusTypeId As Byte

        ''' <summary>
        ''' The column is supervisor_name, while the DataMember is Supervisor. A blank name is sent
        ''' as nothing.
        ''' </summary>
        <DataField("supervisor_name")>
        <DataMember(EmitDefaultValue:=False, Name:="Supervisor")>
        Protected m_Supervisor As String = String.Empty

        ''' <summary>
        ''' Start of the prior-three-quarters span. Both ends are toggled dates, and the class does
        ''' not check that the start comes before the end.
        ''' </summary>
        <DataField("prior3qtr_from_date")>
        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrFromDate")>
        Protected m_Prior3QtrFromDate As InsDateTime

        ''' <summary>
        ''' End of the span that starts at Prior3QtrFromDate. Prior3QtrWeeks and Prior3QtrHours are
        ''' stored separately and are not computed from these dates.
        ''' </summary>
        <DataField("prior3qtr_to_date")>
        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrToDate")>
        Protected m_Prior3QtrToDate As InsDateTime

        ''' <summary>
        ''' A Decimal amount. A value of 0 is not written and reads back as 0.
        ''' </summary>
        <DataField("gross_income")>
        <DataMember(EmitDefaultValue:=False, Name:="GrossIncome")>
        Protected m_GrossIncome As Decimal

        ''' <summary>
        ''' A Byte id, so 0 through 255. A value of 0 is left out of the payload.
        ''' </summary>
        <DataField("benefitpaymenttotype_id")>
        <DataMember(EmitDefaultValue:=False, Name:="BenefitPaymentToTypeId")>
        Protected m_BenefitPaymentToTypeId As Byte

        ''' <summary>
        ''' HasInjury is a Boolean mapped to injury and is separate from the Injury object held in
        ''' m_Injury.
        ''' </summary>
        <DataField("injury")>
        <DataMember(EmitDefaultValue:=False, Name:="HasInjury")>
        Protected m_HasInjury As Boolean

        ''' <summary>
        ''' Column prior3qtr_weeks. A count of 0 weeks is left out of the payload and reads back as
        ''' 0.
        ''' </summary>
        <DataField("prior3qtr_weeks")>
        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrWeeks")>
        Protected m_Prior3QtrWeeks As Byte

        ''' <summary>
        ''' An Int16 in column prior3qtr_hours; the property exposes it as Short, which is the same
        ''' type.
        ''' </summary>
        <DataField("prior3qtr_hours")>
        <DataMember(EmitDefaultValue:=False, Name:="Prior3QtrHours")>
        Protected m_Prior3QtrHours As Int16

        ''' <summary>
        ''' Held as a string, so the code text is kept exactly. Blank values go through the hooks'
        ''' Nothing and String.Empty switching.
        ''' </summary>
        <DataField("cpt_code")>
        <DataMember(EmitDefaultValue:=False, Name:="CPTCode")>
        Protected m_CPTCode As String = String.Empty

        ''' <summary>
        ''' A Byte id. Converting a value above 255 into it raises an OverflowException.
        ''' </summary>
        <DataField("claimbenefittypecode_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ClaimBenefitTypeCodeId")>
        Protected m_ClaimBenefitTypeCodeId As Byte

        ''' <summary>
        ''' The member and the property use the spelling RetirmentDate, while the column is
        ''' date_of_retirement. Renaming the DataMember would change the element name in the
        ''' payload.
        ''' </summary>
        <DataField("date_of_retirement")>
        <DataMember(EmitDefaultValue:=False, Name:="RetirmentDate")>
        Protected m_RetirmentDate As InsDateTime

        ''' <summary>
        ''' Not among the toggled dates. An empty StrikeDate is written as it stands and is not
        ''' reset by OnDeserializedMethod.
        ''' </summary>
        <DataField("date_of_strike")>
        <DataMember(EmitDefaultValue:=False, Name:="StrikeDate")>
        Protected m_StrikeDate As InsDateTime

        ''' <summary>
        ''' The column keeps the same spelling, employeed_at_time_of_loss. As a Boolean, False is
        ''' not written.
        ''' </summary>
        <DataField("employeed_at_time_of_loss")>
        <DataMember(EmitDefaultValue:=False, Name:="EmployeedAtTimeOfLoss")>
        Protected m_EmployeedAtTimeOfLoss As Boolean

        ''' <summary>
        ''' Not toggled by the hooks, like StrikeDate and RetirmentDate. Its relation to
        ''' EmployeedAtTimeOfLoss is not checked here.
        ''' </summary>
        <DataField("termination_date")>
        <DataMember(EmitDefaultValue:=False, Name:="TerminationDate")>
        Protected m_TerminationDate As InsDateTime

        ''' <summary>
        ''' Column is_insured1. Insured1 and Insured2 are independent flags, and both can be True at
        ''' once.
        ''' </summary>
        <DataField("is_insured1")>
        <DataMember(EmitDefaultValue:=False, Name:="Insured1")>
        Protected m_Insured1 As Boolean

        ''' <summary>
        ''' Column is_insured2. False is not written.
        ''' </summary>
        <DataField("is_insured2")>
        <DataMember(EmitDefaultValue:=False, Name:="Insured2")>
        Protected m_Insured2 As Boolean

        ''' <summary>
        ''' Declared Integer, the same type as Int32. A value of 0 is not written.
        ''' </summary>
        <DataField("additionalpolicyholder_num")>
        <DataMember(EmitDefaultValue:=False, Name:="AdditionalPolicyholderNum")>
        Protected m_AdditionalPolicyholderNum As Integer

        ''' <summary>
        ''' The column is is_invalid_iso_data, while the DataMember is ISOInvalidData with the words
        ''' in another order. The setter passes the DataMember name.
        ''' </summary>
        <DataField("is_invalid_iso_data")>
        <DataMember(EmitDefaultValue:=False, Name:="ISOInvalidData")>
        Protected m_ISOInvalidData As Boolean

        ''' <summary>
        ''' The first of four Byte code ids. Each holds 0 through 255, and 0 is left out of the
        ''' payload.
        ''' </summary>
        <DataField("actlossconditioncode_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ActLossConditionCodeId")>
        Protected m_ActLossConditionCodeId As Byte

        ''' <summary>
        ''' A Byte code id. The column name typeofsettlementlossconditioncode_id matches the
        ''' DataMember apart from case.
        ''' </summary>
        <DataField("typeofsettlementlossconditioncode_id")>
        <DataMember(EmitDefaultValue:=False, Name:="TypeOfSettlementLossConditionCodeId")>
        Protected m_TypeOfSettlementLossConditionCodeId As Byte

        ''' <summary>
        ''' A Byte code id. Converting a value above 255 into it raises an OverflowException.
        ''' </summary>
        <DataField("temporarydisabilitybenefitextinguishmentcode_id")>
        <DataMember(EmitDefaultValue:=False, Name:="TemporaryDisabilityBenefitExtinguishmentCodeId")>
        Protected m_TemporaryDisabilityBenefitExtinguishmentCodeId As Byte

        ''' <summary>
        ''' A YesNo id held as a Byte rather than a Boolean, so it can hold more than two values. A
        ''' value of 0 is not written.
        ''' </summary>
        <DataField("medicalextinguishmentindicator_yesno_id")>
        <DataMember(EmitDefaultValue:=False, Name:="MedicalExtinguishmentIndicatorYesNoId")>
        Protected m_MedicalExtinguishmentIndicatorYesNoId As Byte

        ''' <summary>
        ''' The column returnworkratepay_yesno_id is much shorter than the DataMember
        ''' ReturnToWorkRateofPayIndicatorYesNoId. The setter passes the DataMember spelling, with
        ''' lowercase "of".
        ''' </summary>
        <DataField("returnworkratepay_yesno_id")>
        <DataMember(EmitDefaultValue:=False, Name:="ReturnToWorkRateofPayIndicatorYesNoId")>
        Protected m_ReturnToWorkRateofPayIndicatorYesNoId As Byte

        ''' <summary>
        ''' Not toggled by the hooks, so it is written as it stands.
        ''' </summary>
        <DataField("agreement_date")>
        <DataMember(EmitDefaultValue:=False, Name:="AgreementDate")>
        Protected m_AgreementDate As InsDateTime

        ''' <summary>
        ''' A state id separate from StateOfHire, which is mapped to state_id. Each has its own
        ''' column and its own setter.
        ''' </summary>
        <DataField("jurisdiction_state_id")>
        <DataMember(EmitDefaultValue:=False, Name:="JurisdictionStateId")>
        Protected m_JurisdictionStateId As Int32

        ''' <summary>
        ''' An Int32 code id, paired by name with the Decimal AverageWeeklyWage but stored and set
        ''' on its own.
        ''' </summary>
        <DataField("averageweeklywagecode_id")>
        <DataMember(EmitDefaultValue:=False, Name:="AverageWeeklyWageCodeId")>
        Protected m_AverageWeeklyWageCodeId As Int32

        ''' <summary>
        ''' The field is a Byte, so it holds only whole numbers; a fraction such as 37.5 cannot be
        ''' stored.
        ''' </summary>
        <DataField("disability_loss_of_earnings_capacity_percentage")>
        <DataMember(EmitDefaultValue:=False, Name:="DisabilityLossOfEarningsCapacityPercentage")>
        Protected m_DisabilityLossOfEarningsCapacityPercentage As Byte

        ''' <summary>
        ''' A Decimal amount stored independently of AverageWeeklyWage and GrossIncome. Nothing in
        ''' this class computes it.
        ''' </summary>
        <DataField("weekly_benefit_amount")>
        <DataMember(EmitDefaultValue:=False, Name:="WeeklyBenefitAmount")>
        Protected m_WeeklyBenefitAmount As Decimal

        ''' <summary>
        ''' A Boolean. False is left out of the payload.
        ''' </summary>
        <DataField("reported_to_cms")>
        <DataMember(EmitDefaultValue:=False, Name:="ReportedToCMS")>
        Protected m_ReportedToCMS As Boolean

        ''' <summary>
        ''' Not one of the toggled dates, so an empty value is written as it stands. It is
        ''' independent of the ReportedToCMS flag.
        ''' </summary>
        <DataField("reported_to_cms_date")>
        <DataMember(EmitDefaultValue:=False, Name:="ReportedToCMSDate")>
        Protected m_ReportedToCMSDate As InsDateTime

        ''' <summary>
        ''' This field has no initializer and is not named in any hook. It can be Nothing on a new
        ''' claimant, and it stays Nothing after receipt if the payload left it out.
        ''' </summary>
        <DataField("dept_labor_case_number")>
        <DataMember(EmitDefaultValue:=False, Name:="DeptLaborCaseNum")>
        Protected m_DeptLaborCaseNum As String

        ''' <summary>
        ''' Has a DataMember but no DataField, like MedicareWaiverReceivedChanged.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="DaysWithoutActivity")>
        Protected m_DaysWithoutActivity As Int32

        ''' <summary>
        ''' Column is_controverted. False is not written.
        ''' </summary>
        <DataField("is_controverted")>
        <DataMember(EmitDefaultValue:=False, Name:="Controverted")>
        Protected m_Controverted As Boolean

        ''' <summary>
        ''' Column is_loss_time_less_than_waiting_period. False is not written and reads back as
        ''' False.
        ''' </summary>
        <DataField("is_loss_time_less_than_waiting_period")>
        <DataMember(EmitDefaultValue:=False, Name:="LossTimeLessThanWaitingPeriod")>
        Protected m_LossTimeLessThanWaitingPeriod As Boolean

        ''' <summary>
        ''' Column is_disability_not_applicable. False is left out of the payload.
        ''' </summary>
        <DataField("is_disability_not_applicable")>
        <DataMember(EmitDefaultValue:=False, Name:="DisabilityNotApplicable")>
        Protected m_DisabilityNotApplicable As Boolean

        ''' <summary>
        ''' Never travels; Children rebuilds it lazily after deserialization.
        ''' </summary>
        <NonSerialized()>
        Private m_Children As Children(Of Claimant)

#End Region

#Region " Object Properties "

        ''' <summary>
        ''' Reading Original never creates an object, unlike Carrier, Employer and Preparer. Callers
        ''' test it for Nothing before use.
        ''' </summary>
        Public Property [Original] As [Claimant]
            Get
                Return [m_Original]
            End Get
            Set(ByVal Value As [Claimant])
                SetFieldValue(m_Original, Value, "Original", True)
            End Set
        End Property

        Public Property [ClaimControlId] As Int32
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Int32)
                ' The name passed matches the DataMember Name, as it does for every setter in this
                ' class. The last argument is True here, as for all scalar fields and for
                ' Original. The child objects Medicare, Medical, Injury, ClaimantFirms, Carrier,
                ' Employer and Preparer pass False.
                SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        ''' <summary>
        ''' The second half of the column pair named in the DataTable attribute. The setter passes
        ''' ClaimantNum, which matches its DataMember.
        ''' </summary>
        Public Property [ClaimantNum] As Int32
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Reading Medicare never creates an object, so it is Nothing until set or received.
        ''' </summary>
        Public Property [Medicare] As [Medicare]
            Get
                Return [m_Medicare]
            End Get
            Set(ByVal value As [Medicare])
                SetFieldValue(Of [Medicare])(m_Medicare, value, "Medicare", False)
            End Set
        End Property

        ''' <summary>
        ''' Like Medicare, the getter returns the field unchanged, so Medical can be Nothing.
        ''' </summary>
        Public Property [Medical] As [Medical]
            Get
                Return [m_Medical]
            End Get
            Set(ByVal value As [Medical])
                SetFieldValue(Of [Medical])(m_Medical, value, "Medical", False)
            End Set
        End Property

        ''' <summary>
        ''' Setting Injury does not set HasInjury, and setting HasInjury does not create an Injury.
        ''' </summary>
        Public Property [Injury] As [Injury]
            Get
                Return [m_Injury]
            End Get
            Set(ByVal value As [Injury])
                SetFieldValue(Of [Injury])(m_Injury, value, "Injury", False)
            End Set
        End Property

        ''' <summary>
        ''' Declared here among the properties rather than in the fields region, but it is still a
        ''' DataMember and travels with the claimant. It has no DataField.
        ''' </summary>
        <DataMember(Name:="ClaimantFirms", EmitDefaultValue:=False)>
        Protected m_ClaimantFirms As InsCollection(Of ClaimantFirm)
        Public Property [ClaimantFirms] As InsCollection(Of ClaimantFirm)
            Get
                ' Created on first read so callers never get Nothing. The empty collection is
                ' assigned directly, not through SetFieldValue.
                If Me.m_ClaimantFirms Is Nothing Then
                    Me.m_ClaimantFirms = New InsCollection(Of ClaimantFirm)
                End If
                ' Returns the held instance, so items a caller adds to it stay on this claimant
                ' without another set.
                Return Me.m_ClaimantFirms
            End Get
            Set(ByVal value As InsCollection(Of ClaimantFirm))
                SetFieldValue(Of InsCollection(Of ClaimantFirm))(m_ClaimantFirms, value, "ClaimantFirms", False)
            End Set
        End Property

        ''' <summary>
        ''' The property over an untoggled date. The getter returns the field without any empty
        ''' check.
        ''' </summary>
        Public Property [AttorneyInvolvedDate] As InsDateTime
            Get
                Return m_AttorneyInvolvedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_AttorneyInvolvedDate, value, "AttorneyInvolvedDate", True)
            End Set
        End Property

        Public Property [Carrier] As [ClaimCarrier]
            Get
                ' The field is always Nothing right after deserialization, so this is where an
                ' empty carrier appears. Carrier data set before sending is not carried over by
                ' this class's contract.
                If Me.m_Carrier Is Nothing Then
                    Me.m_Carrier = New ClaimCarrier
                End If
                ' Returns the held carrier. Changes a caller makes to it stay on this instance but
                ' are not part of the data contract payload, since m_Carrier has no DataMember.
                Return Me.m_Carrier
            End Get
            Set(ByVal value As [ClaimCarrier])
                ' Setting Nothing is accepted, but the next read replaces it with a new empty
                ' carrier.
                SetFieldValue(Of [ClaimCarrier])(m_Carrier, value, "Carrier", False)
            End Set
        End Property

        Public Property [UsersId] As Int32
            Get
                Return m_UsersId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_UsersId, value, "UsersId", True)
            End Set
        End Property

        Public Property [ClaimantStatusId] As Int32
            Get
                Return m_ClaimantStatusId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimantStatusId, value, "ClaimantStatusId", True)
            End Set
        End Property

        Public Property [IsRepresented] As Boolean
            Get
                Return m_IsRepresented
            End Get
            Set(ByVal value As Boolean)
                ' The name passed is "is_represented", the DataMember Name, not the property name.
                ' Keep the two in step when renaming either.
                SetFieldValue(m_IsRepresented, value, "is_represented", True)
            End Set
        End Property

        ''' <summary>
        ''' The Id of the representative. It could be either an individuel claimatnt representative or a law firm.
        ''' </summary>
        Public Property [ClaimantRepresentativeId] As Integer
            Get
                Return m_representative_Id
            End Get
            Set(ByVal value As Integer)
                ' The name passed is the DataMember Name "claimfirmattorney_claimfirm_id", not the
                ' property name.
                SetFieldValue(m_representative_Id, value, "claimfirmattorney_claimfirm_id", True)
            End Set
        End Property

        ''' <summary>
        ''' Represents a type of Law firm.  Whether it is a attorney Office, prosecutors office or Defender's Office.
        ''' </summary>
        Public Property [ClaimantRepresentativeTypeId] As Integer
            Get
                ' Reads m_representative_type_id, whose column claim_firm_type_id carries the
                ' extra True DataField argument. The setter passes claim_firm_type_id, which is
                ' also the DataMember name.
                Return m_representative_type_id
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_representative_type_id, value, "claim_firm_type_id", True)
            End Set
        End Property

        ''' <summary>
        ''' Holds claimattorney_num, which is a different field from the claimattorney_id behind
        ''' ClaimAttorneyId; the two are set independently.
        ''' </summary>
        Public Property [ClaimantRepAttorneyId] As Integer
            Get
                Return m_claimattorney_num
            End Get
            Set(ByVal value As Integer)
                ' The setter passes claimattorney_num, the DataMember name, not the property name
                ' ClaimantRepAttorneyId.
                SetFieldValue(m_claimattorney_num, value, "claimattorney_num", True)
            End Set
        End Property

        Public Property [ClaimAttorneyId] As Int32
            Get
                Return m_ClaimAttorneyId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimAttorneyId, value, "ClaimAttorneyId", True)
            End Set
        End Property

        Public Property [ClaimFirmId] As Int32
            Get
                Return m_ClaimFirmId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property

        Public Property [ClaimFinancialsNumber] As Int32
            Get
                Return m_ClaimFinancialsNumber
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimFinancialsNumber, value, "ClaimFinancialsNumber", True)
            End Set
        End Property

        Public Property [ClaimantTypeId] As Int32
            Get
                Return m_ClaimantTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimantTypeId, value, "ClaimantTypeId", True)
            End Set
        End Property

        Public Property [RelationshipId] As Int32
            Get
                Return m_RelationshipId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_RelationshipId, value, "RelationshipId", True)
            End Set
        End Property

        ''' <summary>
        ''' Neither the getter nor the setter here reads or writes m_Carrier, so the id and the
        ''' Carrier object are kept in step only by callers.
        ''' </summary>
        Public Property [CarrierId] As Int32
            Get
                Return m_CarrierId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_CarrierId, value, "CarrierId", True)
            End Set
        End Property

        Public Property [ClaimCarrierAdjusterId] As Int32
            Get
                Return m_ClaimCarrierAdjusterId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimCarrierAdjusterId, value, "ClaimCarrierAdjusterId", True)
            End Set
        End Property

        Public Property [ClaimControlVehicleNum] As Int32
            Get
                Return m_ClaimControlVehicleNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlVehicleNum, value, "ClaimControlVehicleNum", True)
            End Set
        End Property

        Public Property [ClaimControlPropertyNum] As Int32
            Get
                Return m_ClaimControlPropertyNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlPropertyNum, value, "ClaimControlPropertyNum", True)
            End Set
        End Property

        Public Property [ClaimControlAircraftNum] As Int32
            Get
                Return m_ClaimControlAircraftNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlAircraftNum, value, "ClaimControlAircraftNum", True)
            End Set
        End Property

        Public Property [ClaimControlAirportNum] As Int32
            Get
                Return m_ClaimControlAirportNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimControlAirportNum, value, "ClaimControlAirportNum", True)
            End Set
        End Property

        Public Property [ApplicantNum] As Int32
            Get
                Return m_ApplicantNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ApplicantNum, value, "ApplicantNum", True)
            End Set
        End Property


        Public Property [DriverNum] As Int32
            Get
                Return m_DriverNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_DriverNum, value, "DriverNum", True)
            End Set
        End Property

        Public Property [PilotNum] As Int32
            Get
                Return m_PilotNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_PilotNum, value, "PilotNum", True)
            End Set
        End Property

        Public Property [ExternalUnitId] As String
            Get
                Return m_ExternalUnitId
            End Get
            Set(ByVal value As String)
                ' The setter passes ExternalUnitId. A value set to "" is switched to Nothing only
                ' while the object is being written.
                SetFieldValue(m_ExternalUnitId, value, "ExternalUnitId", True)
            End Set
        End Property

        Public Property [ExternalClaimantId] As String
            Get
                Return m_ExternalClaimantId
            End Get
            Set(ByVal value As String)
                ' No hook restores ExternalClaimantId. After a round trip, this getter returns
                ' exactly what arrived, Nothing included.
                SetFieldValue(m_ExternalClaimantId, value, "ExternalClaimantId", True)
            End Set
        End Property

        Public Property [UnitNum] As Int32
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        Public Property [ClaimPayeeId] As Int32
            Get
                Return m_ClaimPayeeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimPayeeId, value, "ClaimPayeeId", True)
            End Set
        End Property

        Public Property [SaveForLossNotice] As Boolean
            Get
                Return m_SaveForLossNotice
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SaveForLossNotice, value, "SaveForLossNotice", True)
            End Set
        End Property

        Public Property [PropertyDescription] As String
            Get
                Return m_PropertyDescription
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PropertyDescription, value, "PropertyDescription", True)
            End Set
        End Property

        Public Property [CarrierPolicyNumber] As String
            Get
                Return m_CarrierPolicyNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CarrierPolicyNumber, value, "CarrierPolicyNumber", True)
            End Set
        End Property

        Public Property [CarrierClaimNumber] As String
            Get
                Return m_CarrierClaimNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CarrierClaimNumber, value, "CarrierClaimNumber", True)
            End Set
        End Property

        Public Property [CarrierRemark] As String
            Get
                Return m_CarrierRemark
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CarrierRemark, value, "CarrierRemark", True)
            End Set
        End Property

        Public Property [ClaimClueOperatorId] As Integer
            Get
                Return m_ClaimClueOperatorId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ClaimClueOperatorId, value, "ClaimClueOperatorId", True)
            End Set
        End Property

        Public Property [DriverExcludeTypeId] As Int32
            Get
                Return m_DriverExcludeTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_DriverExcludeTypeId, value, "DriverExcludeTypeId", True)
            End Set
        End Property

        Public Property [ADState] As String
            Get
                Return m_ADState
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ADState, value, "ADState", True)
            End Set
        End Property

        Public Property [Code] As String
            Get
                Return m_Code
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Code, value, "Code", True)
            End Set
        End Property

        Public Property [StatusText] As String
            Get
                ' m_StatusText has no String.Empty initializer, unlike the other string fields.
                ' The getter supplies it, so StatusText never returns Nothing even when the field
                ' holds Nothing.
                Return If(m_StatusText Is Nothing, String.Empty, m_StatusText)
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StatusText, value, "StatusText", True)
            End Set
        End Property

        Public Property [StatuteOfLimitations] As InsDateTime
            Get
                Return m_StatuteOfLimitations
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_StatuteOfLimitations, value, "StatuteOfLimitations", True)
            End Set
        End Property

        Public Property [Dependents] As Integer
            Get
                Return m_Dependents
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Dependents, value, "Dependents", True)
            End Set
        End Property

        Public Property [Occupation] As String
            Get
                Return m_Occupation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Occupation, value, "Occupation", True)
            End Set
        End Property

        Public Property [OccupationTypeId] As Int32
            Get
                Return m_OccupationTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_OccupationTypeId, value, "OccupationTypeId", True)
            End Set
        End Property

        Public Property [NCCIClassCode] As String
            Get
                Return m_NCCIClassCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NCCIClassCode, value, "NCCIClassCode", True)
            End Set
        End Property

        Public Property [DateHired] As InsDateTime
            Get
                Return m_DateHired
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DateHired, value, "DateHired", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter passes StateOfHire, which is the DataMember name; the column state_id appears
        ''' only in the DataField attribute.
        ''' </summary>
        Public Property [StateOfHire] As Int32
            Get
                Return m_StateOfHire
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_StateOfHire, value, "StateOfHire", True)
            End Set
        End Property

        Public Property [HoursPerDay] As Int32
            Get
                Return m_HoursPerDay
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_HoursPerDay, value, "HoursPerDay", True)
            End Set
        End Property

        Public Property [DaysPerWeek] As Int32
            Get
                Return m_DaysPerWeek
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_DaysPerWeek, value, "DaysPerWeek", True)
            End Set
        End Property

        Public Property [PaidDayOfInjury] As InsDateTime
            Get
                Return m_PaidDayOfInjury
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_PaidDayOfInjury, value, "PaidDayOfInjury", True)
            End Set
        End Property

        Public Property [SalaryContinued] As Boolean
            Get
                Return m_SalaryContinued
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_SalaryContinued, value, "SalaryContinued", True)
            End Set
        End Property

        Public Property [EmployerNotifiedDate] As InsDateTime
            Get
                Return m_EmployerNotifiedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EmployerNotifiedDate, value, "EmployerNotifiedDate", True)
            End Set
        End Property

        Public Property [LastWorkDate] As InsDateTime
            Get
                Return m_LastWorkDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_LastWorkDate, value, "LastWorkDate", True)
            End Set
        End Property

        Public Property [TimeWorkBegin] As InsDateTime
            Get
                Return m_TimeWorkBegin
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TimeWorkBegin, value, "TimeWorkBegin", True)
            End Set
        End Property

        Public Property [DateOfDisability] As InsDateTime
            Get
                Return m_DateOfDisability
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DateOfDisability, value, "DateOfDisability", True)
            End Set
        End Property

        Public Property [DateOfReturn] As InsDateTime
            Get
                Return m_DateOfReturn
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DateOfReturn, value, "DateOfReturn", True)
            End Set
        End Property

        Public Property [EstimatedDateOfReturn] As InsDateTime
            Get
                Return m_EstimatedDateOfReturn
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_EstimatedDateOfReturn, value, "EstimatedDateOfReturn", True)
            End Set
        End Property

        Public Property [OccurredOnPremises] As Boolean
            Get
                Return m_OccurredOnPremises
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OccurredOnPremises, value, "OccurredOnPremises", True)
            End Set
        End Property

        Public Property [DepartmentOfLocation] As String
            Get
                Return m_DepartmentOfLocation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DepartmentOfLocation, value, "DepartmentOfLocation", True)
            End Set
        End Property

        Public Property [EquipmentInvolved] As String
            Get
                Return m_EquipmentInvolved
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_EquipmentInvolved, value, "EquipmentInvolved", True)
            End Set
        End Property

        Public Property [ActivityInvolved] As String
            Get
                Return m_ActivityInvolved
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ActivityInvolved, value, "ActivityInvolved", True)
            End Set
        End Property

        Public Property [ProcessInvolved] As String
            Get
                Return m_ProcessInvolved
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ProcessInvolved, value, "ProcessInvolved", True)
            End Set
        End Property

        Public Property [ClaimCareProviderId] As Int32
            Get
                Return m_ClaimCareProviderId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ClaimCareProviderId, value, "ClaimCareProviderId", True)
            End Set
        End Property

        Public Property [AdministratorNotifiedDate] As InsDateTime
            Get
                Return m_AdministratorNotifiedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_AdministratorNotifiedDate, value, "AdministratorNotifiedDate", True)
            End Set
        End Property

        Public Property [PreparedDate] As InsDateTime
            Get
                Return m_PreparedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_PreparedDate, value, "PreparedDate", True)
            End Set
        End Property

        Public Property [Wage] As String
            Get
                Return m_Wage
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Wage, value, "Wage", True)
            End Set
        End Property

        Public Property [AverageWeeklyWage] As Decimal
            Get
                Return m_AverageWeeklyWage
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_AverageWeeklyWage, value, "AverageWeeklyWage", True)
            End Set
        End Property

        Public Property [Employer] As ClaimEntity
            Get
                ' Created on first read and assigned directly, not through SetFieldValue. After
                ' deserialization without an Employer in the payload, the field is Nothing until
                ' this runs.
                If Me.m_Employer Is Nothing Then
                    Me.m_Employer = New ClaimEntity
                End If
                ' Returns the held ClaimEntity, so changes a caller makes to it stay on this
                ' claimant.
                Return m_Employer
            End Get
            Set(ByVal value As ClaimEntity)
                ' Setting Nothing is accepted, but the next read replaces it with a new empty
                ' ClaimEntity.
                SetFieldValue(Of ClaimEntity)(m_Employer, value, "Employer", False)
            End Set
        End Property

        Public Property [Preparer] As ClaimEntity
            Get
                ' Same lazy creation as Employer. A Preparer set to Nothing comes back as a new
                ' empty ClaimEntity on the next read.
                If Me.m_Preparer Is Nothing Then
                    Me.m_Preparer = New ClaimEntity
                End If
                ' Returns the held preparer. It is a separate object from the one returned by
                ' Employer, even though both are ClaimEntity.
                Return m_Preparer
            End Get
            Set(ByVal value As ClaimEntity)
                SetFieldValue(Of ClaimEntity)(m_Preparer, value, "Preparer", False)
            End Set
        End Property

        Public Property [WorkComp] As Boolean
            Get
                Return m_WorkComp
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_WorkComp, value, "WorkComp", True)
            End Set
        End Property

        Public Property [MedicareRecipient] As Boolean
            Get
                Return m_MedicareRecipient
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_MedicareRecipient, value, "MedicareRecipient", True)
            End Set
        End Property

        Public Property [MedicareWaiverReceived] As Boolean
            Get
                Return m_MedicareWaiverReceived
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_MedicareWaiverReceived, value, "MedicareWaiverReceived", True)
            End Set
        End Property

        Public Property [MedicareWaiverReceivedChanged] As Boolean
            Get
                Return m_MedicareWaiverReceivedChanged
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_MedicareWaiverReceivedChanged, value, "MedicareWaiverReceivedChanged", True)
            End Set
        End Property

        Public Property [ContactedDate] As InsDateTime
            Get
                Return m_ContactedDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_ContactedDate, value, "ContactedDate", True)
            End Set
        End Property

        Public Property [Contacted] As Boolean
            Get
                Return m_Contacted
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Contacted, value, "Contacted", True)
            End Set
        End Property

        ''' <summary>
        ''' Takes and returns a Byte. A caller converting an Integer above 255 gets an
        ''' OverflowException at the conversion, before the setter runs.
        ''' </summary>
        Public Property [EmploymentStatusTypeId] As Byte
            Get
                Return m_EmploymentStatusTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_EmploymentStatusTypeId, value, "EmploymentStatusTypeId", True)
            End Set
        End Property

        Public Property [Supervisor] As String
            Get
                Return m_Supervisor
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Supervisor, value, "Supervisor", True)
            End Set
        End Property

        Public Property [Prior3QtrFromDate] As InsDateTime
            Get
                Return m_Prior3QtrFromDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_Prior3QtrFromDate, value, "Prior3QtrFromDate", True)
            End Set
        End Property

        Public Property [Prior3QtrToDate] As InsDateTime
            Get
                Return m_Prior3QtrToDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_Prior3QtrToDate, value, "Prior3QtrToDate", True)
            End Set
        End Property

        Public Property [GrossIncome] As Decimal
            Get
                Return m_GrossIncome
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_GrossIncome, value, "GrossIncome", True)
            End Set
        End Property

        Public Property [BenefitPaymentToTypeId] As Byte
            Get
                Return m_BenefitPaymentToTypeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_BenefitPaymentToTypeId, value, "BenefitPaymentToTypeId", True)
            End Set
        End Property

        Public Property [HasInjury] As Boolean
            Get
                Return m_HasInjury
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HasInjury, value, "HasInjury", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a Byte, so 0 to 255 weeks.
        ''' </summary>
        Public Property [Prior3QtrWeeks] As Byte
            Get
                Return m_Prior3QtrWeeks
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_Prior3QtrWeeks, value, "Prior3QtrWeeks", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a Short, so at most 32767 hours.
        ''' </summary>
        Public Property [Prior3QtrHours] As Short
            Get
                Return m_Prior3QtrHours
            End Get
            Set(ByVal value As Short)
                SetFieldValue(m_Prior3QtrHours, value, "Prior3QtrHours", True)
            End Set
        End Property

        Public Property [CPTCode] As String
            Get
                Return m_CPTCode
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_CPTCode, value, "CPTCode", True)
            End Set
        End Property

        Public Property [ClaimBenefitTypeCodeId] As Byte
            Get
                Return m_ClaimBenefitTypeCodeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_ClaimBenefitTypeCodeId, value, "ClaimBenefitTypeCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The property keeps the RetirmentDate spelling, so it matches the DataMember name passed
        ''' to SetFieldValue.
        ''' </summary>
        Public Property [RetirmentDate] As InsDateTime
            Get
                Return m_RetirmentDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RetirmentDate, value, "RetirmentDate", True)
            End Set
        End Property

        Public Property [StrikeDate] As InsDateTime
            Get
                Return m_StrikeDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_StrikeDate, value, "StrikeDate", True)
            End Set
        End Property

        Public Property [EmployeedAtTimeOfLoss] As Boolean
            Get
                Return m_EmployeedAtTimeOfLoss
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_EmployeedAtTimeOfLoss, value, "EmployeedAtTimeOfLoss", True)
            End Set
        End Property

        Public Property [TerminationDate] As InsDateTime
            Get
                Return m_TerminationDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_TerminationDate, value, "TerminationDate", True)
            End Set
        End Property

        Public Property [Insured1] As Boolean
            Get
                Return m_Insured1
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Insured1, value, "Insured1", True)
            End Set
        End Property

        Public Property [Insured2] As Boolean
            Get
                Return m_Insured2
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Insured2, value, "Insured2", True)
            End Set
        End Property

        Public Property [AdditionalPolicyholderNum] As Integer
            Get
                Return m_AdditionalPolicyholderNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AdditionalPolicyholderNum, value, "AdditionalPolicyholderNum", True)
            End Set
        End Property

        Public Property [ISOInvalidData] As Boolean
            Get
                Return m_ISOInvalidData
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ISOInvalidData, value, "ISOInvalidData", True)
            End Set
        End Property

        Public Property [ActLossConditionCodeId] As Byte
            Get
                Return m_ActLossConditionCodeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_ActLossConditionCodeId, value, "ActLossConditionCodeId", True)
            End Set
        End Property

        Public Property [TypeOfSettlementLossConditionCodeId] As Byte
            Get
                Return m_TypeOfSettlementLossConditionCodeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_TypeOfSettlementLossConditionCodeId, value, "TypeOfSettlementLossConditionCodeId", True)
            End Set
        End Property

        Public Property [TemporaryDisabilityBenefitExtinguishmentCodeId] As Byte
            Get
                Return m_TemporaryDisabilityBenefitExtinguishmentCodeId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_TemporaryDisabilityBenefitExtinguishmentCodeId, value, "TemporaryDisabilityBenefitExtinguishmentCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Written without brackets and read through Me, but otherwise the same pass-through as the
        ''' neighbouring Byte properties.
        ''' </summary>
        Public Property MedicalExtinguishmentIndicatorYesNoId As Byte
            Get
                Return Me.m_MedicalExtinguishmentIndicatorYesNoId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_MedicalExtinguishmentIndicatorYesNoId, value, "MedicalExtinguishmentIndicatorYesNoId", True)
            End Set
        End Property

        ''' <summary>
        ''' The DataMember spelling ReturnToWorkRateofPayIndicatorYesNoId, with lowercase "of", is
        ''' also the string the setter passes.
        ''' </summary>
        Public Property [ReturnToWorkRateofPayIndicatorYesNoId] As Byte
            Get
                Return m_ReturnToWorkRateofPayIndicatorYesNoId
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_ReturnToWorkRateofPayIndicatorYesNoId, value, "ReturnToWorkRateofPayIndicatorYesNoId", True)
            End Set
        End Property

        Public Property [AgreementDate] As InsDateTime
            Get
                Return m_AgreementDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_AgreementDate, value, "AgreementDate", True)
            End Set
        End Property

        Public Property [JurisdictionStateId] As Int32
            Get
                Return m_JurisdictionStateId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_JurisdictionStateId, value, "JurisdictionStateId", True)
            End Set
        End Property

        Public Property [AverageWeeklyWageCodeId] As Int32
            Get
                Return m_AverageWeeklyWageCodeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_AverageWeeklyWageCodeId, value, "AverageWeeklyWageCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as a Byte, so 0 to 255.
        ''' </summary>
        Public Property [DisabilityLossOfEarningsCapacityPercentage] As Byte
            Get
                Return m_DisabilityLossOfEarningsCapacityPercentage
            End Get
            Set(ByVal value As Byte)
                SetFieldValue(m_DisabilityLossOfEarningsCapacityPercentage, value, "DisabilityLossOfEarningsCapacityPercentage", True)
            End Set
        End Property

        Public Property [WeeklyBenefitAmount] As Decimal
            Get
                Return m_WeeklyBenefitAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_WeeklyBenefitAmount, value, "WeeklyBenefitAmount", True)
            End Set
        End Property

        Public Property [ReportedToCMS] As Boolean
            Get
                Return m_ReportedToCMS
            End Get
            Set(ByVal value As Boolean)
                ' ReportedToCMS, ReportedToCMSDate, Controverted, LossTimeLessThanWaitingPeriod
                ' and DisabilityNotApplicable go through SetFieldValue2 rather than SetFieldValue,
                ' with the same arguments.
                SetFieldValue2(m_ReportedToCMS, value, "ReportedToCMS", True)
            End Set
        End Property

        Public Property [ReportedToCMSDate] As InsDateTime
            Get
                Return m_ReportedToCMSDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue2(m_ReportedToCMSDate, value, "ReportedToCMSDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter returns the field unchanged, so it can be Nothing. StatusText, by contrast,
        ''' substitutes String.Empty.
        ''' </summary>
        Public Property [DeptLaborCaseNum] As String
            Get
                Return m_DeptLaborCaseNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_DeptLaborCaseNum, value, "DeptLaborCaseNum", True)
            End Set
        End Property

        ''' <summary>
        ''' An Int32. A value of 0 days is left out of the payload and reads back as 0.
        ''' </summary>
        Public Property [DaysWithoutActivity] As Int32
            Get
                Return m_DaysWithoutActivity
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_DaysWithoutActivity, value, "DaysWithoutActivity", True)
            End Set
        End Property

        Public Property [Controverted] As Boolean
            Get
                Return m_Controverted
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue2(m_Controverted, value, "Controverted", True)
            End Set
        End Property

        Public Property [LossTimeLessThanWaitingPeriod] As Boolean
            Get
                Return m_LossTimeLessThanWaitingPeriod
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue2(m_LossTimeLessThanWaitingPeriod, value, "LossTimeLessThanWaitingPeriod", True)
            End Set
        End Property

        Public Property [DisabilityNotApplicable] As Boolean
            Get
                Return m_DisabilityNotApplicable
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue2(m_DisabilityNotApplicable, value, "DisabilityNotApplicable", True)
            End Set
        End Property

        ''' <summary>
        ''' Built once per instance. m_Children is NonSerialized and has no DataMember, so a
        ''' deserialized claimant rebuilds it on first use. It starts from the base class children
        ''' and adds five object members by name, each with a getter and setter lambda. Injury and
        ''' ClaimantFirms are not added.
        ''' </summary>
        Public Overrides ReadOnly Property Children As Children
            Get
                ' Checked on every read, but the list is created only once. Later reads return the
                ' same instance with the same registrations.
                If m_Children Is Nothing Then
                    ' Built from MyBase.Children, which is read once at this point; the five names
                    ' below are then added to the new list.
                    m_Children = New Children(Of Claimant)(MyBase.Children)

                    ' The Medical and Medicare getters return the field as is, so these two
                    ' children can be Nothing.
                    m_Children.Add(Of Medical)("Medical", Function(x) x.Medical, Sub(x, y) x.Medical = y)
                    ' Registered under the name "Medicare". Its setter lambda assigns through the
                    ' Medicare property, which calls SetFieldValue with False.
                    m_Children.Add(Of Medicare)("Medicare", Function(x) x.Medicare, Sub(x, y) x.Medicare = y)
                    ' The Carrier, Employer and Preparer getters create an empty object when the
                    ' field is Nothing. Reading these three children through their lambdas
                    ' therefore never yields Nothing, and it leaves a new empty object in the
                    ' field.
                    m_Children.Add(Of ClaimCarrier)("Carrier", Function(x) x.Carrier, Sub(x, y) x.Carrier = y)
                    ' Employer and Preparer are both registered as ClaimEntity, so only their
                    ' names tell them apart.
                    m_Children.Add(Of ClaimEntity)("Employer", Function(x) x.Employer, Sub(x, y) x.Employer = y)
                    ' The registered names are the property names as strings. Renaming a property
                    ' leaves its string here unchanged unless it is edited too.
                    m_Children.Add(Of ClaimEntity)("Preparer", Function(x) x.Preparer, Sub(x, y) x.Preparer = y)
                End If
                ' Returns the cached list as the Children type that the override declares.
                Return m_Children
            End Get
        End Property

#End Region

        ''' <summary>
        ''' Runs just before the data contract writes this object. With EmitDefaultValue:=False,
        ''' only Nothing is left out of the payload, and String.Empty would still be written as an
        ''' empty element. So each string that is Nothing, empty or whitespace is set to Nothing
        ''' here. For example, a CarrierRemark of "   " is not sent at all. Because this changes the
        ''' fields in place, another thread reading the object during serialization can see Nothing.
        ''' If writing fails before OnSerializedMethod runs, these fields stay Nothing.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

            ' m_ExternalUnitId has no initializer, so a new Claimant holds Nothing here, but after
            ' one serialization or deserialization it holds String.Empty. ExternalClaimantId and
            ' DeptLaborCaseNum are not blanked here or restored afterwards, so they travel and
            ' stay exactly as set, Nothing included.
            If String.IsNullOrWhiteSpace(m_ExternalUnitId) Then
                ' A real value such as "U-7" fails this test and is written unchanged. Only
                ' Nothing, "" or all-whitespace text is replaced.
                m_ExternalUnitId = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_PropertyDescription) Then
                ' PropertyDescription starts as String.Empty, so on a claimant that never set it
                ' this test is True and the member is left out.
                m_PropertyDescription = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CarrierPolicyNumber) Then
                ' A value with text and surrounding spaces, such as " P100 ", is not blank and is
                ' sent as it is, spaces included.
                m_CarrierPolicyNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CarrierClaimNumber) Then
                ' The same test as for CarrierPolicyNumber: "" and "   " are both sent as nothing.
                m_CarrierClaimNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_CarrierRemark) Then
                m_CarrierRemark = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ADState) Then
                ' ADState and Code carry the extra True DataField argument, but here they are
                ' treated like every other string.
                m_ADState = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Code) Then
                m_Code = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_StatusText) Then
                ' A StatusText that was never set is already Nothing and passes this test, so it
                ' is simply set to Nothing again.
                m_StatusText = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Occupation) Then
                ' Only the Occupation text is handled here. OccupationTypeId is an Int32, and a 0
                ' there is already left out by the serializer.
                m_Occupation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_NCCIClassCode) Then
                ' An NCCI code of "0042" is not blank and keeps its leading zeros in the payload.
                m_NCCIClassCode = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_DepartmentOfLocation) Then
                m_DepartmentOfLocation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_EquipmentInvolved) Then
                m_EquipmentInvolved = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ActivityInvolved) Then
                m_ActivityInvolved = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ProcessInvolved) Then
                m_ProcessInvolved = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Wage) Then
                ' Wage is text, so "  " counts as blank here. The Decimal AverageWeeklyWage is not
                ' handled by this hook.
                m_Wage = Nothing
            End If

            If String.IsNullOrWhiteSpace(m_Supervisor) Then
                ' The last of the sixteen strings. A new string field with a String.Empty
                ' initializer needs a matching step here and in both restore methods.
                m_Supervisor = Nothing
            End If
            ' Only these fourteen dates are switched to their nothing state. AttorneyInvolvedDate,
            ' RetirmentDate, StrikeDate, TerminationDate, AgreementDate and ReportedToCMSDate are
            ' written as they stand.
            If Me.m_StatuteOfLimitations.IsEmpty() Then
                ' SetToNothing runs only when IsEmpty is True, so a date that holds a value is
                ' written unchanged.
                Me.m_StatuteOfLimitations.SetToNothing()
            End If
            If Me.m_DateHired.IsEmpty() Then
                Me.m_DateHired.SetToNothing()
            End If
            If Me.m_PaidDayOfInjury.IsEmpty() Then
                Me.m_PaidDayOfInjury.SetToNothing()
            End If
            If Me.m_EmployerNotifiedDate.IsEmpty() Then
                Me.m_EmployerNotifiedDate.SetToNothing()
            End If
            If Me.m_LastWorkDate.IsEmpty() Then
                Me.m_LastWorkDate.SetToNothing()
            End If
            If Me.m_TimeWorkBegin.IsEmpty() Then
                ' TimeWorkBegin names a time, but it follows the same rule as the dates.
                Me.m_TimeWorkBegin.SetToNothing()
            End If
            If Me.m_DateOfDisability.IsEmpty() Then
                Me.m_DateOfDisability.SetToNothing()
            End If
            If Me.m_DateOfReturn.IsEmpty() Then
                Me.m_DateOfReturn.SetToNothing()
            End If
            If Me.m_EstimatedDateOfReturn.IsEmpty() Then
                Me.m_EstimatedDateOfReturn.SetToNothing()
            End If
            If Me.m_AdministratorNotifiedDate.IsEmpty() Then
                Me.m_AdministratorNotifiedDate.SetToNothing()
            End If
            If Me.m_PreparedDate.IsEmpty() Then
                Me.m_PreparedDate.SetToNothing()
            End If
            If Me.m_ContactedDate.IsEmpty() Then
                Me.m_ContactedDate.SetToNothing()
            End If
            If Me.m_Prior3QtrFromDate.IsEmpty() Then
                Me.m_Prior3QtrFromDate.SetToNothing()
            End If
            If Me.m_Prior3QtrToDate.IsEmpty() Then
                ' The last of the fourteen dates. A date added to this list needs the matching
                ' IsNothing and SetToEmpty step in both methods below.
                Me.m_Prior3QtrToDate.SetToNothing()
            End If
        End Sub

        ''' <summary>
        ''' Undoes OnSerializingMethod on the live object, so callers keep seeing String.Empty and
        ''' empty dates after the object is written. A string that held only whitespace comes back
        ''' as String.Empty, not as its old spaces. This list must match OnSerializingMethod and
        ''' OnDeserializedMethod field for field. A field added to one list but not the others is
        ''' left as Nothing on one side.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_ExternalUnitId Is Nothing Then
                ' This also catches a string that was Nothing before writing began, so the
                ' writer's field holds String.Empty afterwards.
                m_ExternalUnitId = String.Empty
            End If
            If m_PropertyDescription Is Nothing Then
                m_PropertyDescription = String.Empty
            End If
            If m_CarrierPolicyNumber Is Nothing Then
                m_CarrierPolicyNumber = String.Empty
            End If
            If m_CarrierClaimNumber Is Nothing Then
                m_CarrierClaimNumber = String.Empty
            End If
            If m_CarrierRemark Is Nothing Then
                ' A CarrierRemark that was "  " before writing holds "" from here on.
                m_CarrierRemark = String.Empty
            End If
            If m_ADState Is Nothing Then
                m_ADState = String.Empty
            End If
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
            If m_StatusText Is Nothing Then
                ' A StatusText that was Nothing before writing becomes String.Empty here. The
                ' getter already returned String.Empty, so callers see no change.
                m_StatusText = String.Empty
            End If
            If m_Occupation Is Nothing Then
                m_Occupation = String.Empty
            End If
            If m_NCCIClassCode Is Nothing Then
                m_NCCIClassCode = String.Empty
            End If
            If m_DepartmentOfLocation Is Nothing Then
                m_DepartmentOfLocation = String.Empty
            End If
            If m_EquipmentInvolved Is Nothing Then
                m_EquipmentInvolved = String.Empty
            End If
            If m_ActivityInvolved Is Nothing Then
                m_ActivityInvolved = String.Empty
            End If
            If m_ProcessInvolved Is Nothing Then
                m_ProcessInvolved = String.Empty
            End If
            If m_Wage Is Nothing Then
                ' A blank wage ends as "", whatever blank text it held before.
                m_Wage = String.Empty
            End If
            If m_Supervisor Is Nothing Then
                m_Supervisor = String.Empty
            End If
            ' Empty dates are put back to their empty state after writing, in step with the
            ' strings above.
            If Me.m_StatuteOfLimitations.IsNothing() Then
                ' Only dates in the nothing state change. An empty date that OnSerializingMethod
                ' switched returns to empty, while a date holding a value is untouched.
                Me.m_StatuteOfLimitations.SetToEmpty()
            End If
            If Me.m_DateHired.IsNothing() Then
                Me.m_DateHired.SetToEmpty()
            End If
            If Me.m_PaidDayOfInjury.IsNothing() Then
                Me.m_PaidDayOfInjury.SetToEmpty()
            End If
            If Me.m_EmployerNotifiedDate.IsNothing() Then
                Me.m_EmployerNotifiedDate.SetToEmpty()
            End If
            If Me.m_LastWorkDate.IsNothing() Then
                Me.m_LastWorkDate.SetToEmpty()
            End If
            If Me.m_TimeWorkBegin.IsNothing() Then
                Me.m_TimeWorkBegin.SetToEmpty()
            End If
            If Me.m_DateOfDisability.IsNothing() Then
                Me.m_DateOfDisability.SetToEmpty()
            End If
            If Me.m_DateOfReturn.IsNothing() Then
                ' DateOfReturn and EstimatedDateOfReturn are restored independently, so one can
                ' come back empty while the other keeps its value.
                Me.m_DateOfReturn.SetToEmpty()
            End If
            If Me.m_EstimatedDateOfReturn.IsNothing() Then
                Me.m_EstimatedDateOfReturn.SetToEmpty()
            End If
            If Me.m_AdministratorNotifiedDate.IsNothing() Then
                Me.m_AdministratorNotifiedDate.SetToEmpty()
            End If
            If Me.m_PreparedDate.IsNothing() Then
                Me.m_PreparedDate.SetToEmpty()
            End If
            If Me.m_ContactedDate.IsNothing() Then
                Me.m_ContactedDate.SetToEmpty()
            End If
            If Me.m_Prior3QtrFromDate.IsNothing() Then
                Me.m_Prior3QtrFromDate.SetToEmpty()
            End If
            If Me.m_Prior3QtrToDate.IsNothing() Then
                Me.m_Prior3QtrToDate.SetToEmpty()
            End If
        End Sub

        ''' <summary>
        ''' The data contract serializer builds the object without running field initializers. Every
        ''' string missing from the payload therefore arrives as Nothing, not the String.Empty its
        ''' declaration gives. This puts those defaults back, and the list mirrors
        ''' OnSerializedMethod.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_ExternalUnitId Is Nothing Then
                ' On the receiver, ExternalUnitId is String.Empty after this even if the sender
                ' held Nothing, since Nothing is never written.
                m_ExternalUnitId = String.Empty
            End If
            If m_PropertyDescription Is Nothing Then
                m_PropertyDescription = String.Empty
            End If
            If m_CarrierPolicyNumber Is Nothing Then
                m_CarrierPolicyNumber = String.Empty
            End If
            If m_CarrierClaimNumber Is Nothing Then
                m_CarrierClaimNumber = String.Empty
            End If
            If m_CarrierRemark Is Nothing Then
                ' A CarrierRemark blanked before sending arrives absent and is set to String.Empty
                ' here. Text that was sent keeps its value, spaces included.
                m_CarrierRemark = String.Empty
            End If
            If m_ADState Is Nothing Then
                m_ADState = String.Empty
            End If
            If m_Code Is Nothing Then
                m_Code = String.Empty
            End If
            If m_StatusText Is Nothing Then
                ' StatusText gets String.Empty here, so the receiver's field matches what the
                ' getter would return anyway.
                m_StatusText = String.Empty
            End If
            If m_Occupation Is Nothing Then
                m_Occupation = String.Empty
            End If
            If m_NCCIClassCode Is Nothing Then
                m_NCCIClassCode = String.Empty
            End If
            If m_DepartmentOfLocation Is Nothing Then
                m_DepartmentOfLocation = String.Empty
            End If
            If m_EquipmentInvolved Is Nothing Then
                m_EquipmentInvolved = String.Empty
            End If
            If m_ActivityInvolved Is Nothing Then
                m_ActivityInvolved = String.Empty
            End If
            If m_ProcessInvolved Is Nothing Then
                m_ProcessInvolved = String.Empty
            End If
            If m_Wage Is Nothing Then
                ' A wage sent as nothing becomes "". The receiver cannot tell a blank wage from
                ' one that was never set.
                m_Wage = String.Empty
            End If
            If m_Supervisor Is Nothing Then
                m_Supervisor = String.Empty
            End If
            ' Dates left out of the payload come back in their nothing state and are set to empty
            ' here, matching OnSerializedMethod.
            If Me.m_StatuteOfLimitations.IsNothing() Then
                ' A date that was empty on the sender was written in its nothing state, so it
                ' tests IsNothing here and returns to empty. A date sent with a value is
                ' untouched.
                Me.m_StatuteOfLimitations.SetToEmpty()
            End If
            If Me.m_DateHired.IsNothing() Then
                ' A hire date sent with a value passes through unchanged; only the nothing state
                ' is replaced.
                Me.m_DateHired.SetToEmpty()
            End If
            If Me.m_PaidDayOfInjury.IsNothing() Then
                Me.m_PaidDayOfInjury.SetToEmpty()
            End If
            If Me.m_EmployerNotifiedDate.IsNothing() Then
                Me.m_EmployerNotifiedDate.SetToEmpty()
            End If
            If Me.m_LastWorkDate.IsNothing() Then
                Me.m_LastWorkDate.SetToEmpty()
            End If
            If Me.m_TimeWorkBegin.IsNothing() Then
                Me.m_TimeWorkBegin.SetToEmpty()
            End If
            If Me.m_DateOfDisability.IsNothing() Then
                Me.m_DateOfDisability.SetToEmpty()
            End If
            If Me.m_DateOfReturn.IsNothing() Then
                Me.m_DateOfReturn.SetToEmpty()
            End If
            If Me.m_EstimatedDateOfReturn.IsNothing() Then
                Me.m_EstimatedDateOfReturn.SetToEmpty()
            End If
            If Me.m_AdministratorNotifiedDate.IsNothing() Then
                Me.m_AdministratorNotifiedDate.SetToEmpty()
            End If
            If Me.m_PreparedDate.IsNothing() Then
                Me.m_PreparedDate.SetToEmpty()
            End If
            If Me.m_ContactedDate.IsNothing() Then
                Me.m_ContactedDate.SetToEmpty()
            End If
            If Me.m_Prior3QtrFromDate.IsNothing() Then
                Me.m_Prior3QtrFromDate.SetToEmpty()
            End If
            If Me.m_Prior3QtrToDate.IsNothing() Then
                ' Dates outside this list, such as AgreementDate and StrikeDate, get no such step
                ' on receipt.
                Me.m_Prior3QtrToDate.SetToEmpty()
            End If
        End Sub
    End Class

End Namespace
