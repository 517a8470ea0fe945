' Holds one claim feature record as a set of typed fields, most of them tied to a database column
' through DataField and all of them exposed to the data contract serializer through DataMember.
' Each public property reads its backing field, and StatusText also turns Nothing into
' String.Empty. Each property writes through the inherited SetFieldValue helper, passing the
' property name and True. Three serialization callbacks share the string and InsDateTime fields of
' this class and its base. Before writing, blank strings and empty dates are switched to Nothing
' so that EmitDefaultValue:=False can leave them out, and after writing and after reading they are
' switched back, so callers normally see String.Empty or an empty date rather than Nothing.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Enums.Claims

Namespace Objects.Claims.Feature

    ''' <summary>
    ''' Serializable lets runtime formatters handle the class as well as the data contract, and both
    ''' honour the OnSerializing, OnSerialized and OnDeserialized callbacks further down. The
    ''' DataTable attribute names the table and, as its last three arguments, the columns
    ''' claimcontrol_id, claimant_num and claimfeature_num, which are the columns of the first three
    ''' fields below.
    ''' </summary>
    <Serializable()>
    <DataContract(Name:="ClaimFeature", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("connection_company", "ClaimFeature", "", "claimcontrol_id", "claimant_num", "claimfeature_num")>
    Public Class Feature
        Inherits FeatureBase

#Region " Property Variables"

        ''' <summary>
        ''' With EmitDefaultValue:=False on every member here, the data contract serializer leaves
        ''' out a member whose value is its type default, so a zero id, a False flag, a zero amount
        ''' or a Nothing string is absent from the payload and stays at that default on the reading
        ''' side. ClaimControlId, ClaimantNum and ClaimFeatureNum match the three trailing columns
        ''' in the DataTable attribute, so renaming one of these columns means editing both
        ''' attributes.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Integer

        <DataField("claimant_num")>
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Protected m_ClaimantNum As Integer

        <DataField("claimfeature_num")>
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureNum As Integer

        <DataField("notify_underwriting")>
        <DataMember(Name:="NotifyUnderwriting", EmitDefaultValue:=False)>
        Protected m_NotifyUnderwriting As Boolean

        ''' <summary>
        ''' This DataField passes True as a second argument, as do formscount, the_count,
        ''' notifycount, status_text, claim_number, the adjuster columns, limit_dscr,
        ''' deductible_dscr, attachmentcount and workerscompcoveragetype_id; keep that argument when
        ''' moving or copying these declarations.
        ''' </summary>
        <DataField("invalid_coverage_mappings", True)>
        <DataMember(Name:="InvalidCoverageMappings", EmitDefaultValue:=False)>
        Protected m_InvalidCoverageMappings As Boolean

        ''' <summary>
        ''' Decimal amounts serialize like the integers: a value of exactly 0 is omitted from the
        ''' payload and reads back as 0 because that is the field default.
        ''' </summary>
        <DataField("deductible_available_amount")>
        <DataMember(Name:="DeductibleAvailableAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAvailableAmount As Decimal

        <DataField("deductible_applied_amount")>
        <DataMember(Name:="DeductibleAppliedAmount", EmitDefaultValue:=False)>
        Protected m_DeductibleAppliedAmount As Decimal

        <DataField("deductible_applied")>
        <DataMember(Name:="DeductibleApplied", EmitDefaultValue:=False)>
        Protected m_DeductibleApplied As Boolean

        ''' <summary>
        ''' The FirstIndemnityReserve flag, number, amount and date, and the FirstIndemnityPayment
        ''' flag and number, are independent fields with independent setters; nothing in this class
        ''' keeps them consistent with each other.
        ''' </summary>
        <DataField("first_indemnity_reserve_set")>
        <DataMember(Name:="FirstIndemnityReserveSet", EmitDefaultValue:=False)>
        Protected m_FirstIndemnityReserveSet As Boolean

        <DataField("first_indemnity_reserve_num")>
        <DataMember(Name:="FirstIndemnityReserveNum", EmitDefaultValue:=False)>
        Protected m_FirstIndemnityReserveNum As Integer

        <DataField("first_indemnity_reserve")>
        <DataMember(Name:="FirstIndemnityReserve", EmitDefaultValue:=False)>
        Protected m_FirstIndemnityReserve As Decimal

        ''' <summary>
        ''' FirstIndemnityReserveDate is one of the InsDateTime fields toggled by the serialization
        ''' callbacks, going from empty to nothing before a write and back to empty afterwards.
        ''' </summary>
        <DataField("first_indemnity_reserve_date")>
        <DataMember(Name:="FirstIndemnityReserveDate", EmitDefaultValue:=False)>
        Protected m_FirstIndemnityReserveDate As InsDateTime

        <DataField("first_indemnity_payment_set")>
        <DataMember(Name:="FirstIndemnityPaymentSet", EmitDefaultValue:=False)>
        Protected m_FirstIndemnityPaymentSet As Boolean

        <DataField("first_indemnity_payment_num")>
        <DataMember(Name:="FirstIndemnityPaymentNum", EmitDefaultValue:=False)>
        Protected m_FirstIndemnityPaymentNum As Integer

        ''' <summary>
        ''' The column is dscr, but the contract name is Description. Whitespace-only text is
        ''' dropped before serialization and comes back as String.Empty, so "  " is not preserved
        ''' across a write or a round trip.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String

        <DataField("waive_iso_reporting")>
        <DataMember(Name:="WaiveIsoReporting", EmitDefaultValue:=False)>
        Protected m_WaiveIsoReporting As Boolean

        <DataField("claimfeatureclosereason_id")>
        <DataMember(Name:="ClaimFeatureCloseReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureCloseReasonId As Integer

        ''' <summary>
        ''' LastUpdated, DaysWithoutActivity and MakeLitigationReserveChanges carry a DataMember but
        ''' no DataField, so they travel in the data contract without a column named in this class.
        ''' LastUpdated is an InsDateTime that none of the callbacks touch.
        ''' </summary>
        <DataMember(Name:="LastUpdated", EmitDefaultValue:=False)>
        Protected m_LastUpdated As InsDateTime

        <DataMember(Name:="DaysWithoutActivity", EmitDefaultValue:=False)>
        Protected m_DaysWithoutActivity As Integer

        <DataMember(Name:="MakeLitigationReserveChanges", EmitDefaultValue:=False)>
        Protected m_MakeLitigationReserveChanges As Boolean

        'ADDED FOR FEATURE MAINTENANCE
        <DataField("in_salvage")>
        <DataMember(Name:="InSalvage", EmitDefaultValue:=False)>
        Protected m_InSalvage As Boolean

        <DataField("claimsubropotentialtype_id")>
        <DataMember(Name:="ClaimSubroPotentialTypeId", EmitDefaultValue:=False)>
        Protected m_ClaimSubroPotentialTypeId As Integer

        <DataField("zero_tort")>
        <DataMember(Name:="ZeroTort", EmitDefaultValue:=False)>
        Protected m_ZeroTort As Boolean

        <DataField("is_early_settlement_opportunity")>
        <DataMember(Name:="EarlySettlementOpportunity", EmitDefaultValue:=False)>
        Protected m_EarlySettlementOpportunity As Boolean

        ''' <summary>
        ''' ClueDate is handled by the serialization callbacks in the same empty/nothing toggle as
        ''' the other listed dates.
        ''' </summary>
        <DataField("clue_date")>
        <DataMember(Name:="ClueDate", EmitDefaultValue:=False)>
        Protected m_ClueDate As InsDateTime

        ''' <summary>
        ''' The field is typed as the ClaimFeatureStatus enum, not Integer. With
        ''' EmitDefaultValue:=False, an enum value whose underlying number is 0 is left out of the
        ''' payload and reads back as that same zero member.
        ''' </summary>
        <DataField("claimfeaturestatus_id")>
        <DataMember(Name:="ClaimFeatureStatusId", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureStatusId As Diamond.Common.Enums.Claims.ClaimFeatureStatus

        ''' <summary>
        ''' This field has no DataField, so the text is carried only in the data contract. It is in
        ''' the callbacks' string lists, so it is never Nothing after a write or a read.
        ''' </summary>
        <DataMember(Name:="ClaimFeatureStatusDescription", EmitDefaultValue:=False)>
        Protected m_ClaimFeatureStatusDescription As String

        <DataField("tort_id")>
        <DataMember(Name:="TortId", EmitDefaultValue:=False)>
        Protected m_TortId As Integer

        <DataField("reopened")>
        <DataMember(Name:="Reopened", EmitDefaultValue:=False)>
        Protected m_Reopened As Boolean

        ''' <summary>
        ''' ReopenedDate is the last of the dates toggled by the serialization callbacks.
        ''' </summary>
        <DataField("reopened_date")>
        <DataMember(Name:="ReopenedDate", EmitDefaultValue:=False)>
        Protected m_ReopenedDate As InsDateTime

        ''' <summary>
        ''' The Old* fields (exposure id, subexposure id, num and ver, coverage num, coverage code
        ''' id and subcoverage code id) each map to their own column and take no part in the
        ''' serialization callbacks.
        ''' </summary>
        <DataField("old_exposure_id")>
        <DataMember(Name:="OldExposureId", EmitDefaultValue:=False)>
        Protected m_OldExposureId As Integer

        <DataField("old_subexposure_id")>
        <DataMember(Name:="OldSubExposureId", EmitDefaultValue:=False)>
        Protected m_OldSubExposureId As Integer

        <DataField("old_subexposure_num")>
        <DataMember(Name:="OldSubExposureNum", EmitDefaultValue:=False)>
        Protected m_OldSubExposureNum As Integer

        <DataField("old_subexposure_ver")>
        <DataMember(Name:="OldSubExposureVer", EmitDefaultValue:=False)>
        Protected m_OldSubExposureVer As Integer

        <DataField("old_coverage_num")>
        <DataMember(Name:="OldCoverageNum", EmitDefaultValue:=False)>
        Protected m_OldCoverageNum As Integer

        ''' <summary>
        ''' FormsCount reads the formscount column, while CountForms below has no DataField. They
        ''' are separate fields, and setting one does not change the other.
        ''' </summary>
        <DataField("formscount", True)>
        <DataMember(Name:="FormsCount", EmitDefaultValue:=False)>
        Protected m_FormsCount As Integer

        <DataField("old_coveragecode_id")>
        <DataMember(Name:="OldCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_OldCoverageCodeId As Integer

        <DataMember(Name:="CountForms", EmitDefaultValue:=False)>
        Protected m_CountForms As Integer

        ''' <summary>
        ''' The column the_count fills CountNotes, and its name does not follow the property name,
        ''' so search for the_count when tracing where this value comes from.
        ''' </summary>
        <DataField("the_count", True)>
        <DataMember(Name:="CountNotes", EmitDefaultValue:=False)>
        Protected m_CountNotes As Integer

        ''' <summary>
        ''' The column notifycount fills CountNotifyUw, which is a separate field from the
        ''' NotifyUnderwriting flag.
        ''' </summary>
        <DataField("notifycount", True)>
        <DataMember(Name:="CountNotifyUw", EmitDefaultValue:=False)>
        Protected m_CountNotifyUw As Integer

        ''' <summary>
        ''' The StatusText getter substitutes String.Empty for Nothing, so this is the one property
        ''' that hides the Nothing that OnSerializingMethod stores here during a write.
        ''' </summary>
        <DataField("status_text", True)>
        <DataMember(Name:="StatusText", EmitDefaultValue:=False)>
        Protected m_StatusText As String

        <DataField("old_subcoveragecode_id")>
        <DataMember(Name:="OldSubCoverageCodeId", EmitDefaultValue:=False)>
        Protected m_OldSubCoverageCodeId As Integer

        ''' <summary>
        ''' ClaimNumber, InsideAdjuster and OutsideAdjuster are all in the callbacks' string lists,
        ''' so a blank value is omitted on the wire and restored as String.Empty.
        ''' </summary>
        <DataField("claim_number", True)>
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Protected m_ClaimNumber As String

        ''' <summary>
        ''' PersonnelInfo has a DataMember but no DataField. It is still normalized by the callbacks
        ''' like the mapped strings.
        ''' </summary>
        <DataMember(Name:="PersonnelInfo", EmitDefaultValue:=False)>
        Protected m_PersonnelInfo As String

        <DataField("inside_adjuster", True)>
        <DataMember(Name:="InsideAdjuster", EmitDefaultValue:=False)>
        Protected m_InsideAdjuster As String

        <DataField("outside_adjuster", True)>
        <DataMember(Name:="OutsideAdjuster", EmitDefaultValue:=False)>
        Protected m_OutsideAdjuster As String

        <DataField("corvel_approved_amount")>
        <DataMember(Name:="CorvelApprovedAmount", EmitDefaultValue:=False)>
        Protected m_CorvelApprovedAmount As Decimal

        <DataField("exclude_from_medical")>
        <DataMember(Name:="ExcludeFromMedicalReporting", EmitDefaultValue:=False)>
        Protected m_ExcludeFromMedicalReporting As Boolean

        ''' <summary>
        ''' This field and the next have no DataField, so they exist only in the data contract and
        ''' in memory.
        ''' </summary>
        <DataMember(Name:="CoverageIncludeInMedical", EmitDefaultValue:=False)>
        Protected m_CoverageIncludeInMedical As Boolean

        <DataMember(Name:="HasMitchellMedical", EmitDefaultValue:=False)>
        Protected m_HasMitchellMedical As Boolean

        <DataField("denied")>
        <DataMember(Name:="Denied", EmitDefaultValue:=False)>
        Protected m_Denied As Boolean

        <DataField("claimdenialreason_id")>
        <DataMember(Name:="ClaimDenialReasonId", EmitDefaultValue:=False)>
        Protected m_ClaimDenialReasonId As Integer

        <DataField("claimdenialusers_id")>
        <DataMember(Name:="ClaimDenialUsersId", EmitDefaultValue:=False)>
        Protected m_ClaimDenialUsersId As Integer

        ''' <summary>
        ''' ClaimDenialReasonRemarks is not in the callbacks' string lists. Unlike Description, a
        ''' Nothing value stays Nothing after deserialization, and an empty string is written out
        ''' rather than omitted.
        ''' </summary>
        <DataField("claimdenialreason_remarks")>
        <DataMember(Name:="ClaimDenialReasonRemarks", EmitDefaultValue:=False)>
        Protected m_ClaimDenialReasonRemarks As String

        ''' <summary>
        ''' ClaimDenialDate is in the callbacks' date lists and gets the empty/nothing toggle.
        ''' </summary>
        <DataField("claimdenial_date")>
        <DataMember(Name:="ClaimDenialDate", EmitDefaultValue:=False)>
        Protected m_ClaimDenialDate As InsDateTime

        ''' <summary>
        ''' LimitDescription and DeductibleDescription are likewise outside the callbacks' string
        ''' lists, so they keep whatever value, Nothing included, the serializer or a setter gives
        ''' them.
        ''' </summary>
        <DataField("limit_dscr", True)>
        <DataMember(Name:="LimitDescription", EmitDefaultValue:=False)>
        Protected m_LimitDescription As String

        ''' <summary>
        ''' The contract name here is deductible_dscr, the column name, not the property name used
        ''' by the other members. A client reading the payload must use deductible_dscr, even though
        ''' the property and the SetFieldValue call use DeductibleDescription.
        ''' </summary>
        <DataField("deductible_dscr", True)>
        <DataMember(Name:="deductible_dscr", EmitDefaultValue:=False)>
        Protected m_DeductibleDescription As String

        <DataField("attachmentcount", True)>
        <DataMember(Name:="AttachmentCount", EmitDefaultValue:=False)>
        Protected m_AttachmentCount As Integer

        <DataField("claimfirm_id")>
        <DataMember(Name:="ClaimFirmId", EmitDefaultValue:=False)>
        Protected m_ClaimFirmId As Integer

        <DataField("workerscompcoveragetype_id", True)>
        <DataMember(Name:="WorkersCompCoverageTypeId", EmitDefaultValue:=False)>
        Protected m_WorkersCompCoverageTypeId As Integer

        <DataField("claimattorney_num")>
        <DataMember(Name:="ClaimAttorneyNum", EmitDefaultValue:=False)>
        Protected m_ClaimAttorneyNum As Integer


#End Region

#Region " Properties"


        ''' <summary>
        ''' Each setter hands the backing field, the new value, the property name as a string and
        ''' True to the inherited SetFieldValue helper rather than assigning the field itself. In
        ''' each case the name string matches the property name, so follow that pattern when adding
        ''' a property.
        ''' </summary>
        Public Property ClaimControlId As Integer
            Get
                Return Me.m_ClaimControlId
            End Get
            Set(value As Integer)
                ' ClaimControlId, ClaimantNum and ClaimFeatureNum are settable like any other
                ' field, and this class does no extra checking when they change.
                Me.SetFieldValue(Of Integer)(Me.m_ClaimControlId, value, "ClaimControlId", True)
            End Set
        End Property

        Public Property ClaimantNum As Integer
            Get
                Return Me.m_ClaimantNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimantNum, value, "ClaimantNum", True)
            End Set
        End Property

        Public Property ClaimFeatureNum As Integer
            Get
                Return Me.m_ClaimFeatureNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFeatureNum, value, "ClaimFeatureNum", True)
            End Set
        End Property

        Public Property NotifyUnderwriting As Boolean
            Get
                Return Me.m_NotifyUnderwriting
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_NotifyUnderwriting, value, "NotifyUnderwriting", True)
            End Set
        End Property

        Public Property InvalidCoverageMappings As Boolean
            Get
                Return Me.m_InvalidCoverageMappings
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InvalidCoverageMappings, value, "InvalidCoverageMappings", True)
            End Set
        End Property

        Public Property DeductibleAvailableAmount As Decimal
            Get
                Return Me.m_DeductibleAvailableAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_DeductibleAvailableAmount, value, "DeductibleAvailableAmount", True)
            End Set
        End Property

        Public Property DeductibleAppliedAmount As Decimal
            Get
                Return Me.m_DeductibleAppliedAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_DeductibleAppliedAmount, value, "DeductibleAppliedAmount", True)
            End Set
        End Property

        Public Property DeductibleApplied As Boolean
            Get
                Return Me.m_DeductibleApplied
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_DeductibleApplied, value, "DeductibleApplied", True)
            End Set
        End Property

        Public Property FirstIndemnityReserveSet As Boolean
            Get
                Return Me.m_FirstIndemnityReserveSet
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FirstIndemnityReserveSet, value, "FirstIndemnityReserveSet", True)
            End Set
        End Property

        Public Property FirstIndemnityReserveNum As Integer
            Get
                Return Me.m_FirstIndemnityReserveNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_FirstIndemnityReserveNum, value, "FirstIndemnityReserveNum", True)
            End Set
        End Property

        Public Property FirstIndemnityReserve As Decimal
            Get
                Return Me.m_FirstIndemnityReserve
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_FirstIndemnityReserve, value, "FirstIndemnityReserve", True)
            End Set
        End Property

        Public Property FirstIndemnityReserveDate As InsDateTime
            Get
                Return Me.m_FirstIndemnityReserveDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_FirstIndemnityReserveDate, value, "FirstIndemnityReserveDate", True)
            End Set
        End Property

        Public Property FirstIndemnityPaymentSet As Boolean
            Get
                Return Me.m_FirstIndemnityPaymentSet
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_FirstIndemnityPaymentSet, value, "FirstIndemnityPaymentSet", True)
            End Set
        End Property

        Public Property FirstIndemnityPaymentNum As Integer
            Get
                Return Me.m_FirstIndemnityPaymentNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_FirstIndemnityPaymentNum, value, "FirstIndemnityPaymentNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Description
        ''' </summary>
        Public Property Description As String
            Get
                ' Unlike StatusText, this getter returns the raw field, so it yields Nothing if
                ' Nothing was set through the property or while OnSerializingMethod's change is in
                ' effect.
                Return Me.m_Description
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_Description, value, "Description", True)
            End Set
        End Property

        Public Property WaiveIsoReporting As Boolean
            Get
                Return Me.m_WaiveIsoReporting
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_WaiveIsoReporting, value, "WaiveIsoReporting", True)
            End Set
        End Property

        Public Property ClaimFeatureCloseReasonId As Integer
            Get
                Return Me.m_ClaimFeatureCloseReasonId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFeatureCloseReasonId, value, "ClaimFeatureCloseReasonId", True)
            End Set
        End Property


        ''' <summary>
        ''' LastUpdated
        ''' </summary>
        Public Property LastUpdated As InsDateTime
            Get
                Return Me.m_LastUpdated
            End Get
            Set(value As InsDateTime)
                ' LastUpdated is stored as given. Since no callback touches it, whatever state it
                ' holds is serialized unchanged.
                Me.SetFieldValue(Of InsDateTime)(Me.m_LastUpdated, value, "LastUpdated", True)
            End Set
        End Property

        ''' <summary>
        ''' Days Without Activity
        ''' </summary>
        Public Property DaysWithoutActivity As Integer
            Get
                Return Me.m_DaysWithoutActivity
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_DaysWithoutActivity, value, "DaysWithoutActivity", True)
            End Set
        End Property


        ''' <summary>
        '''   Detemines if reserve's and trans calculated to litigation reserve will be automatically updated
        ''' </summary>
        Public Property MakeLitigationReserveChanges As Boolean
            Get
                Return Me.m_MakeLitigationReserveChanges
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_MakeLitigationReserveChanges, value, "MakeLitigationReserveChanges", True)
            End Set
        End Property


        ''' <summary>
        ''' Flag used to set that the feature is currently in the salvage process or flag used to designate that 
        ''' Salvage process has been completed for a particular property feature indicating that the vehicle was 
        ''' sold to   Copart (Subro doesn’t apply)
        ''' </summary>
        Public Property InSalvage As Boolean
            Get
                Return Me.m_InSalvage
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_InSalvage, value, "InSalvage", True)
            End Set
        End Property

        Public Property ClaimSubroPotentialTypeId As Integer
            Get
                Return Me.m_ClaimSubroPotentialTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimSubroPotentialTypeId, value, "ClaimSubroPotentialTypeId", True)
            End Set
        End Property

        Public Property ZeroTort As Boolean
            Get
                Return Me.m_ZeroTort
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ZeroTort, value, "ZeroTort", True)
            End Set
        End Property

        Public Property EarlySettlementOpportunity As Boolean
            Get
                Return Me.m_EarlySettlementOpportunity
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_EarlySettlementOpportunity, value, "EarlySettlementOpportunity", True)
            End Set
        End Property

        Public Property ClueDate As InsDateTime
            Get
                Return Me.m_ClueDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ClueDate, value, "ClueDate", True)
            End Set
        End Property


        ''' <summary>
        ''' Claim Feature statys id
        ''' </summary>
        Public Property ClaimFeatureStatusId As Diamond.Common.Enums.Claims.ClaimFeatureStatus
            Get
                Return Me.m_ClaimFeatureStatusId
            End Get
            Set(value As Diamond.Common.Enums.Claims.ClaimFeatureStatus)
                ' The generic argument is the enum type itself, so the helper is called with
                ' ClaimFeatureStatus values rather than their Integer equivalents.
                Me.SetFieldValue(Of Diamond.Common.Enums.Claims.ClaimFeatureStatus)(Me.m_ClaimFeatureStatusId, value, "ClaimFeatureStatusId", True)
            End Set
        End Property

        Public Property ClaimFeatureStatusDescription As String
            Get
                ' This returns the raw field, which is String.Empty after any serialization
                ' callback has run but can be Nothing if Nothing was set through the setter.
                Return Me.m_ClaimFeatureStatusDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_ClaimFeatureStatusDescription, value, "ClaimFeatureStatusDescription", True)
            End Set
        End Property

        Public Property TortId As Integer
            Get
                Return Me.m_TortId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_TortId, value, "TortId", True)
            End Set
        End Property

        Public Property Reopened As Boolean
            Get
                Return Me.m_Reopened
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Reopened, value, "Reopened", True)
            End Set
        End Property

        Public Property ReopenedDate As InsDateTime
            Get
                Return Me.m_ReopenedDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ReopenedDate, value, "ReopenedDate", True)
            End Set
        End Property

        Public Property OldExposureId As Integer
            Get
                Return Me.m_OldExposureId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OldExposureId, value, "OldExposureId", True)
            End Set
        End Property

        Public Property OldSubExposureId As Integer
            Get
                Return Me.m_OldSubExposureId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OldSubExposureId, value, "OldSubExposureId", True)
            End Set
        End Property

        Public Property OldSubExposureNum As Integer
            Get
                Return Me.m_OldSubExposureNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OldSubExposureNum, value, "OldSubExposureNum", True)
            End Set
        End Property

        Public Property OldSubExposureVer As Integer
            Get
                Return Me.m_OldSubExposureVer
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OldSubExposureVer, value, "OldSubExposureVer", True)
            End Set
        End Property

        Public Property OldCoverageNum As Integer
            Get
                Return Me.m_OldCoverageNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OldCoverageNum, value, "OldCoverageNum", True)
            End Set
        End Property


        ''' <summary>
        ''' Attached Forms Count
        ''' </summary>
        Public Property FormsCount As Integer
            Get
                Return Me.m_FormsCount
            End Get
            Set(value As Integer)
                ' FormsCount and CountForms use separate SetFieldValue names, so any per-name
                ' handling in the helper treats them as two properties.
                Me.SetFieldValue(Of Integer)(Me.m_FormsCount, value, "FormsCount", True)
            End Set
        End Property

        Public Property OldCoverageCodeId As Integer
            Get
                Return Me.m_OldCoverageCodeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OldCoverageCodeId, value, "OldCoverageCodeId", True)
            End Set
        End Property

        Public Property CountForms As Integer
            Get
                Return Me.m_CountForms
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CountForms, value, "CountForms", True)
            End Set
        End Property


        ''' <summary>
        ''' Count of notes
        ''' </summary>
        Public Property CountNotes As Integer
            Get
                Return Me.m_CountNotes
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CountNotes, value, "CountNotes", True)
            End Set
        End Property

        ''' <summary>
        ''' CountNotifyUw
        ''' </summary>
        Public Property CountNotifyUw As Integer
            Get
                Return Me.m_CountNotifyUw
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_CountNotifyUw, value, "CountNotifyUw", True)
            End Set
        End Property

        ''' <summary>
        ''' Status Text for Report 12.02
        ''' </summary>
        Public Property StatusText As String
            Get
                ' This is the only getter that guards against Nothing. Code reading m_StatusText
                ' directly still sees Nothing between OnSerializingMethod and OnSerializedMethod.
                Return If(Me.m_StatusText Is Nothing, String.Empty, Me.m_StatusText)
            End Get
            Set(value As String)
                ' The setter stores the value as given, Nothing included. Only the getter hides a
                ' Nothing value.
                Me.SetFieldValue(Of String)(Me.m_StatusText, value, "StatusText", True)
            End Set
        End Property

        Public Property OldSubCoverageCodeId As Integer
            Get
                Return Me.m_OldSubCoverageCodeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_OldSubCoverageCodeId, value, "OldSubCoverageCodeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Claim Number
        ''' </summary>
        Public Property ClaimNumber As String
            Get
                Return Me.m_ClaimNumber
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_ClaimNumber, value, "ClaimNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' PersonnelInfo
        ''' </summary>
        Public Property PersonnelInfo As String
            Get
                ' This returns the raw field. Because PersonnelInfo has no column, its value comes
                ' only from the data contract or a setter.
                Return Me.m_PersonnelInfo
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_PersonnelInfo, value, "PersonnelInfo", True)
            End Set
        End Property


        Public Property InsideAdjuster As String
            Get
                Return Me.m_InsideAdjuster
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_InsideAdjuster, value, "InsideAdjuster", True)
            End Set
        End Property

        Public Property OutsideAdjuster As String
            Get
                Return Me.m_OutsideAdjuster
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_OutsideAdjuster, value, "OutsideAdjuster", True)
            End Set
        End Property


        Public Property CorvelApprovedAmount As Decimal
            Get
                Return Me.m_CorvelApprovedAmount
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(Me.m_CorvelApprovedAmount, value, "CorvelApprovedAmount", True)
            End Set
        End Property

        Public Property ExcludeFromMedicalReporting As Boolean
            Get
                Return Me.m_ExcludeFromMedicalReporting
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_ExcludeFromMedicalReporting, value, "ExcludeFromMedicalReporting", True)
            End Set
        End Property

        Public Property CoverageIncludeInMedical As Boolean
            Get
                Return Me.m_CoverageIncludeInMedical
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_CoverageIncludeInMedical, value, "CoverageIncludeInMedical", True)
            End Set
        End Property

        Public Property HasMitchellMedical As Boolean
            Get
                Return Me.m_HasMitchellMedical
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_HasMitchellMedical, value, "HasMitchellMedical", True)
            End Set
        End Property

        Public Property Denied As Boolean
            Get
                Return Me.m_Denied
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(Me.m_Denied, value, "Denied", True)
            End Set
        End Property

        Public Property ClaimDenialReasonId As Integer
            Get
                Return Me.m_ClaimDenialReasonId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimDenialReasonId, value, "ClaimDenialReasonId", True)
            End Set
        End Property

        Public Property ClaimDenialUsersId As Integer
            Get
                Return Me.m_ClaimDenialUsersId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimDenialUsersId, value, "ClaimDenialUsersId", True)
            End Set
        End Property

        Public Property ClaimDenialReasonRemarks As String
            Get
                Return Me.m_ClaimDenialReasonRemarks
            End Get
            Set(value As String)
                ' Remarks are stored as given, and no callback later replaces Nothing with
                ' String.Empty, so callers should allow for Nothing here.
                Me.SetFieldValue(Of String)(Me.m_ClaimDenialReasonRemarks, value, "ClaimDenialReasonRemarks", True)
            End Set
        End Property

        Public Property ClaimDenialDate As InsDateTime
            Get
                Return Me.m_ClaimDenialDate
            End Get
            Set(value As InsDateTime)
                Me.SetFieldValue(Of InsDateTime)(Me.m_ClaimDenialDate, value, "ClaimDenialDate", True)
            End Set
        End Property

        ''' <summary>
        ''' The limit description
        ''' </summary>
        Public Property LimitDescription As String
            Get
                Return Me.m_LimitDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(Me.m_LimitDescription, value, "LimitDescription", True)
            End Set
        End Property


        ''' <summary>
        ''' The deductible description
        ''' </summary>
        Public Property DeductibleDescription As String
            Get
                Return Me.m_DeductibleDescription
            End Get
            Set(value As String)
                ' The name passed is DeductibleDescription, not the deductible_dscr contract name,
                ' so the two names differ for this one property.
                Me.SetFieldValue(Of String)(Me.m_DeductibleDescription, value, "DeductibleDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' The number of attachments connected
        ''' </summary>
        Public Property AttachmentCount As Integer
            Get
                Return Me.m_AttachmentCount
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_AttachmentCount, value, "AttachmentCount", True)
            End Set
        End Property


        ''' <summary>
        ''' The id of the Claim Firm to which claim attorney belongs.
        ''' </summary>
        Public Property ClaimFirmId As Integer
            Get
                Return Me.m_ClaimFirmId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_ClaimFirmId, value, "ClaimFirmId", True)
            End Set
        End Property

        ''' <summary>
        ''' Indicates the workerscomp coverage type
        ''' </summary>
        Public Property WorkersCompCoverageTypeId As Integer
            Get
                Return Me.m_WorkersCompCoverageTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(Me.m_WorkersCompCoverageTypeId, value, "WorkersCompCoverageTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Indicates the number of the attorney
        ''' </summary>
        Public Property ClaimAttorneyNum As Integer
            Get
                Return Me.m_ClaimAttorneyNum
            End Get
            Set(value As Integer)
                ' ClaimAttorneyNum and ClaimFirmId are separate fields; setting one does not
                ' update the other.
                Me.SetFieldValue(Of Integer)(Me.m_ClaimAttorneyNum, value, "ClaimAttorneyNum", True)
            End Set
        End Property

#End Region

#Region " Serialization"

        ''' <summary>
        ''' Called on serialization
        ''' </summary>
        <OnSerializing>
        Friend Sub OnSerializingMethod(context As StreamingContext)


            'Change all the strings that are equal to an empty string to NULL
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                ' IsNullOrWhiteSpace catches Nothing, empty and whitespace-only text. Storing
                ' Nothing makes the field a type default, so EmitDefaultValue:=False omits it. For
                ' example, Description = "  " becomes Nothing, is not written, and
                ' OnSerializedMethod then sets it to String.Empty.
                Me.m_Description = Nothing
            End If

            ' m_PerPersonLimit and the fields up to m_SubCoverageDescription, plus
            ' m_CoverageLimitations and m_ReportedDate, are not declared in this class and are
            ' reached through inheritance. All fields in these callbacks are written directly,
            ' bypassing the property setters and SetFieldValue.
            If String.IsNullOrWhiteSpace(Me.m_PerPersonLimit) Then
                Me.m_PerPersonLimit = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PerOccurLimit) Then
                Me.m_PerOccurLimit = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_Deductible) Then
                Me.m_Deductible = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ExposureDescription) Then
                Me.m_ExposureDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_SubExposureDescription) Then
                Me.m_SubExposureDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_CoverageDescription) Then
                Me.m_CoverageDescription = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_SubCoverageDescription) Then
                Me.m_SubCoverageDescription = Nothing
            End If

            ' This method, OnSerializedMethod and OnDeserializedMethod list the same fifteen
            ' strings and five dates in the same order. A field added to one list needs adding to
            ' all three, or the round trip stops being symmetrical.
            If String.IsNullOrWhiteSpace(Me.m_ClaimFeatureStatusDescription) Then
                Me.m_ClaimFeatureStatusDescription = Nothing
            End If

            ' The change is made on the field, so anyone reading the StatusText property during
            ' the write still gets String.Empty.
            If String.IsNullOrWhiteSpace(Me.m_StatusText) Then
                Me.m_StatusText = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_ClaimNumber) Then
                Me.m_ClaimNumber = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_PersonnelInfo) Then
                Me.m_PersonnelInfo = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_InsideAdjuster) Then
                Me.m_InsideAdjuster = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_OutsideAdjuster) Then
                Me.m_OutsideAdjuster = Nothing
            End If

            If String.IsNullOrWhiteSpace(Me.m_CoverageLimitations) Then
                Me.m_CoverageLimitations = Nothing
            End If

            ' InsDateTime values are moved between an empty state and a nothing state through
            ' their own methods. IsEmpty with SetToNothing here is mirrored by IsNothing with
            ' SetToEmpty in the two later callbacks, so a date that starts empty ends empty after
            ' a write.
            If Me.m_FirstIndemnityReserveDate.IsEmpty() Then
                Me.m_FirstIndemnityReserveDate.SetToNothing()
            End If

            If Me.m_ClueDate.IsEmpty() Then
                Me.m_ClueDate.SetToNothing()
            End If

            If Me.m_ClaimDenialDate.IsEmpty() Then
                Me.m_ClaimDenialDate.SetToNothing()
            End If

            ' m_ReportedDate is an inherited date that gets the same treatment as the dates
            ' declared here.
            If Me.m_ReportedDate.IsEmpty() Then
                Me.m_ReportedDate.SetToNothing()
            End If

            ' LastUpdated is also an InsDateTime but is not in this list, so it is written in
            ' whatever state it holds.
            If Me.m_ReopenedDate.IsEmpty() Then
                Me.m_ReopenedDate.SetToNothing()
            End If


        End Sub

        ''' <summary>
        ''' Called after serialization
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)

            'Change all the strings that are equal to NULL to an empty string (if necessary)
            If Me.m_Description Is Nothing Then
                ' This runs after the object has been written and reverses OnSerializingMethod on
                ' the same live instance. Without it, the object would keep Nothing in these
                ' fields after every write, and code expecting String.Empty would see Nothing.
                ' Only Nothing is replaced, so a non-blank value is left untouched.
                Me.m_Description = String.Empty
            End If

            ' Fields that were already Nothing before the write also become String.Empty here, so
            ' serializing an object turns Nothing into String.Empty even where no blank text was
            ' involved.
            If Me.m_PerPersonLimit Is Nothing Then
                Me.m_PerPersonLimit = String.Empty
            End If

            If Me.m_PerOccurLimit Is Nothing Then
                Me.m_PerOccurLimit = String.Empty
            End If

            If Me.m_Deductible Is Nothing Then
                Me.m_Deductible = String.Empty
            End If

            If Me.m_ExposureDescription Is Nothing Then
                Me.m_ExposureDescription = String.Empty
            End If

            If Me.m_SubExposureDescription Is Nothing Then
                Me.m_SubExposureDescription = String.Empty
            End If

            If Me.m_CoverageDescription Is Nothing Then
                Me.m_CoverageDescription = String.Empty
            End If

            If Me.m_SubCoverageDescription Is Nothing Then
                Me.m_SubCoverageDescription = String.Empty
            End If

            If Me.m_ClaimFeatureStatusDescription Is Nothing Then
                Me.m_ClaimFeatureStatusDescription = String.Empty
            End If

            ' After this step m_StatusText matches what the StatusText getter was already
            ' returning.
            If Me.m_StatusText Is Nothing Then
                Me.m_StatusText = String.Empty
            End If

            If Me.m_ClaimNumber Is Nothing Then
                Me.m_ClaimNumber = String.Empty
            End If

            If Me.m_PersonnelInfo Is Nothing Then
                Me.m_PersonnelInfo = String.Empty
            End If

            If Me.m_InsideAdjuster Is Nothing Then
                Me.m_InsideAdjuster = String.Empty
            End If

            If Me.m_OutsideAdjuster Is Nothing Then
                Me.m_OutsideAdjuster = String.Empty
            End If

            If Me.m_CoverageLimitations Is Nothing Then
                Me.m_CoverageLimitations = String.Empty
            End If

            ' Dates left in the nothing state by OnSerializingMethod return to empty. A date that
            ' was already nothing before the write also ends up empty.
            If Me.m_FirstIndemnityReserveDate.IsNothing() Then
                Me.m_FirstIndemnityReserveDate.SetToEmpty()
            End If

            If Me.m_ClueDate.IsNothing() Then
                Me.m_ClueDate.SetToEmpty()
            End If

            If Me.m_ClaimDenialDate.IsNothing() Then
                Me.m_ClaimDenialDate.SetToEmpty()
            End If

            ' The inherited m_ReportedDate is restored here too, keeping it in step with its
            ' handling in OnSerializingMethod.
            If Me.m_ReportedDate.IsNothing() Then
                Me.m_ReportedDate.SetToEmpty()
            End If

            If Me.m_ReopenedDate.IsNothing() Then
                Me.m_ReopenedDate.SetToEmpty()
            End If

        End Sub

        ''' <summary>
        ''' Called after deserialization
        ''' </summary>
        <OnDeserialized>
        Friend Sub OnDeserializedMethod(context As StreamingContext)

            'Change all the strings that are equal to NULL to an empty string (if necessary)
            If Me.m_Description Is Nothing Then
                ' This runs after the serializer has filled the object from a payload. The data
                ' contract serializer does not run the constructor, and members omitted because of
                ' EmitDefaultValue:=False stay Nothing, so this step fills them with String.Empty.
                ' For example, a payload without a Description element leaves m_Description as
                ' Nothing, and it becomes String.Empty here, the same value the sender held after
                ' its own OnSerializedMethod.
                Me.m_Description = String.Empty
            End If

            ' The body repeats OnSerializedMethod field for field, so keep the two in step when
            ' either list changes.
            If Me.m_PerPersonLimit Is Nothing Then
                Me.m_PerPersonLimit = String.Empty
            End If

            If Me.m_PerOccurLimit Is Nothing Then
                Me.m_PerOccurLimit = String.Empty
            End If

            If Me.m_Deductible Is Nothing Then
                Me.m_Deductible = String.Empty
            End If

            If Me.m_ExposureDescription Is Nothing Then
                Me.m_ExposureDescription = String.Empty
            End If

            If Me.m_SubExposureDescription Is Nothing Then
                Me.m_SubExposureDescription = String.Empty
            End If

            If Me.m_CoverageDescription Is Nothing Then
                Me.m_CoverageDescription = String.Empty
            End If

            If Me.m_SubCoverageDescription Is Nothing Then
                Me.m_SubCoverageDescription = String.Empty
            End If

            If Me.m_ClaimFeatureStatusDescription Is Nothing Then
                Me.m_ClaimFeatureStatusDescription = String.Empty
            End If

            ' StatusText is included even though its getter already masks Nothing, so the field
            ' itself is non-Nothing for code that reads m_StatusText directly.
            If Me.m_StatusText Is Nothing Then
                Me.m_StatusText = String.Empty
            End If

            If Me.m_ClaimNumber Is Nothing Then
                Me.m_ClaimNumber = String.Empty
            End If

            If Me.m_PersonnelInfo Is Nothing Then
                Me.m_PersonnelInfo = String.Empty
            End If

            If Me.m_InsideAdjuster Is Nothing Then
                Me.m_InsideAdjuster = String.Empty
            End If

            If Me.m_OutsideAdjuster Is Nothing Then
                Me.m_OutsideAdjuster = String.Empty
            End If

            If Me.m_CoverageLimitations Is Nothing Then
                Me.m_CoverageLimitations = String.Empty
            End If

            ' Dates read back in the nothing state are set to empty, matching the state the
            ' sender's dates were in after its OnSerializedMethod.
            If Me.m_FirstIndemnityReserveDate.IsNothing() Then
                Me.m_FirstIndemnityReserveDate.SetToEmpty()
            End If

            If Me.m_ClueDate.IsNothing() Then
                Me.m_ClueDate.SetToEmpty()
            End If

            If Me.m_ClaimDenialDate.IsNothing() Then
                Me.m_ClaimDenialDate.SetToEmpty()
            End If

            If Me.m_ReportedDate.IsNothing() Then
                Me.m_ReportedDate.SetToEmpty()
            End If

            ' After this final step, every listed string field is non-Nothing and every listed
            ' date that was nothing is empty, and the getters then return these values as they
            ' are.
            If Me.m_ReopenedDate.IsNothing() Then
                Me.m_ReopenedDate.SetToEmpty()
            End If

        End Sub

#End Region


    End Class

End Namespace
