Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace Objects.ThirdParty
	''' <summary>
	''' Appraisal estimate record that travels over WCF as a data contract and maps to the
	''' XactwareAppraisalEstimate table, keyed on xactwareappraisalestimate_id. Each backing field
	''' carries two names: the DataField column name and the DataMember wire name. Renaming either
	''' breaks the mapping or existing callers, even when the VB field name stays the same.
	''' </summary>
	<System.Serializable()>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="XactwareAppraisalEstimate")>
	<DataTable("Connection_Company", "XactwareAppraisalEstimate", "xactwareappraisalestimate_id", {"xactwareappraisalestimate_id"})>
	<KnownType(GetType(XactwareStatusExport))>
	<KnownType(GetType(XactwareFieldAdjuster))>
	<DebuggerDisplay("Claim Control: {ClaimControlId}, Transaction Id: {TransactionIdentifier}")>
	Public Class XactwareAppraisalEstimate : Inherits InsTableObject

#Region "Class Level Declarations"

		''' <summary>
		''' Every member uses EmitDefaultValue False, so a zero Integer or Decimal is left out of
		''' the message and read back as zero. A real zero and a value that was never set therefore
		''' look the same on the far side.
		''' </summary>
		<DataField("xactwareappraisalestimate_id")>
		<DataMember(Name:="XactwareAppraisalEstimateId", EmitDefaultValue:=False)>
		Protected m_XactwareAppraisalEstimateId As Integer
		''' <summary>
		''' The DebuggerDisplay attribute on the class reads this value through ClaimControlId.
		''' Renaming that property changes or breaks what the debugger shows for each estimate, even
		''' though serialization and the column mapping would still work.
		''' </summary>
		<DataField("claimcontrol_id")>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Protected m_ClaimControlId As Integer
		''' <summary>
		''' The column ends in _num, and the wire name and property keep the short Num.
		''' SupplementNumber further down spells its suffix out in full, so the two styles are mixed
		''' within one contract.
		''' </summary>
		<DataField("claimcontrolproperty_num")>
		<DataMember(Name:="ClaimControlPropertyNum", EmitDefaultValue:=False)>
		Protected m_ClaimControlPropertyNum As Integer
		''' <summary>
		''' This is one of the five strings that the serialization callbacks blank and restore.
		''' DebuggerDisplay also reads it, so a whitespace-only identifier shows as spaces in the
		''' debugger but never goes out on the wire.
		''' </summary>
		<DataField("transaction_identifier")>
		<DataMember(Name:="TransactionIdentifier", EmitDefaultValue:=False)>
		Protected m_TransactionIdentifier As String = String.Empty
		''' <summary>
		''' The column says orig and the wire name and property say Original. This string is not
		''' handled by the serialization callbacks. Whitespace is sent exactly as stored, and an
		''' empty value is emitted as an empty element, because EmitDefaultValue only drops a
		''' Nothing string.
		''' </summary>
		<DataField("orig_transaction_identifier")>
		<DataMember(Name:="OriginalTransactionIdentifier", EmitDefaultValue:=False)>
		Protected m_OriginalTransactionIdentifier As String = String.Empty
		''' <summary>
		''' This is the first field whose DataField carries a second True argument. The same flag
		''' appears on programtype_id, number_of_units, sent_date and the four description and
		''' display-name columns, and on no other field here.
		''' </summary>
		<DataField("policytype_id", True)>
		<DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)>
		Protected m_PolicyTypeId As Integer
		<DataField("programtype_id", True)>
		<DataMember(Name:="ProgramTypeId", EmitDefaultValue:=False)>
		Protected m_ProgramTypeId As Integer
		<DataField("number_of_units", True)>
		<DataMember(Name:="NumberOfUnits", EmitDefaultValue:=False)>
		Protected m_NumberOfUnits As Integer
		''' <summary>
		''' The matching text for this status id is held separately in the
		''' xactwareclaimappraisalstatus_dscr field. Nothing in this class keeps the two in step, so
		''' setting the id leaves the description as it was.
		''' </summary>
		<DataField("xactwareclaimappraisalstatus_id")>
		<DataMember(Name:="XactwareClaimAppraisalStatusId", EmitDefaultValue:=False)>
		Protected m_XactwareClaimAppraisalStatusId As Integer
		''' <summary>
		''' This is the first of eight InsDateTime fields. Each one is listed, in the same order, in
		''' all three serialization callbacks. A new date field therefore needs a line in each of
		''' those callbacks.
		''' </summary>
		<DataField("assignment_date")>
		<DataMember(Name:="AssignmentDate", EmitDefaultValue:=False)>
		Protected m_AssignmentDate As InsDateTime
		<DataField("inside_adjuster_id")>
		<DataMember(Name:="InsideAdjusterId", EmitDefaultValue:=False)>
		Protected m_InsideAdjusterId As Integer
		''' <summary>
		''' The property name ends in UserID while the column is xactware_user_identifier. Search on
		''' both names when tracing this value.
		''' </summary>
		<DataField("xactware_user_identifier")>
		<DataMember(Name:="XactwareUserID", EmitDefaultValue:=False)>
		Protected m_XactwareUserID As String = String.Empty
		<DataField("contacted_date")>
		<DataMember(Name:="ContactedDate", EmitDefaultValue:=False)>
		Protected m_ContactedDate As InsDateTime
		<DataField("estimate_approved_date")>
		<DataMember(Name:="EstimateApprovedDate", EmitDefaultValue:=False)>
		Protected m_EstimateApprovedDate As InsDateTime
		''' <summary>
		''' This id and the XactwareFieldAdjuster navigation object are stored in separate fields.
		''' Nothing in this class copies one into the other.
		''' </summary>
		<DataField("xactwarefieldadjuster_id")>
		<DataMember(Name:="XactwareFieldAdjusterId", EmitDefaultValue:=False)>
		Protected m_XactwareFieldAdjusterId As Integer
		''' <summary>
		''' The appraiser's display name is held in the separate claimappraiser_display_name field.
		''' It is not refreshed when this id changes.
		''' </summary>
		<DataField("claimappraiser_id")>
		<DataMember(Name:="ClaimAppraiserId", EmitDefaultValue:=False)>
		Protected m_ClaimAppraiserId As Integer
		''' <summary>
		''' This pairs with xactwareassignmenttype_dscr in the same loose way as the status id and
		''' its description. Each value is set on its own.
		''' </summary>
		<DataField("xactwareassignmenttype_id")>
		<DataMember(Name:="XactwareAssignmentTypeId", EmitDefaultValue:=False)>
		Protected m_XactwareAssignmentTypeId As Integer
		<DataField("xactwaretransmission_id")>
		<DataMember(Name:="XactwareTransmissionId", EmitDefaultValue:=False)>
		Protected m_XactwareTransmissionId As Integer
		<DataField("estimate_received_date")>
		<DataMember(Name:="EstimateReceivedDate", EmitDefaultValue:=False)>
		Protected m_EstimateReceivedDate As InsDateTime
		''' <summary>
		''' The column supplement_num maps to the wire name SupplementNumber. Use the spelled-out
		''' name in contracts and the short one in the table.
		''' </summary>
		<DataField("supplement_num")>
		<DataMember(Name:="SupplementNumber", EmitDefaultValue:=False)>
		Protected m_SupplementNumber As Integer
		<DataField("xactwarecancelcategorytype_id")>
		<DataMember(Name:="XactwareCancelCategoryTypeId", EmitDefaultValue:=False)>
		Protected m_XactwareCancelCategoryTypeId As Integer
		<DataField("cancel_comments")>
		<DataMember(Name:="CancelComments", EmitDefaultValue:=False)>
		Protected m_CancelComments As String = String.Empty
		<DataField("inspection_date")>
		<DataMember(Name:="InspectionDate", EmitDefaultValue:=False)>
		Protected m_InspectionDate As InsDateTime
		''' <summary>
		''' The estimate dates (assignment, contacted, inspection, estimate complete, received,
		''' approved and final revisions) are stored independently. This class never checks their
		''' order against one another.
		''' </summary>
		<DataField("estimate_complete_date")>
		<DataMember(Name:="EstimateCompleteDate", EmitDefaultValue:=False)>
		Protected m_EstimateCompleteDate As InsDateTime
		''' <summary>
		''' The amounts come in threes: building main, building appurtenant and contents main. Each
		''' group has a matching Total property further down, so a new part added to a group must
		''' also be added to its sum.
		''' </summary>
		<DataField("property_building_main_rcv")>
		<DataMember(Name:="PropertyBuildingMainRCV", EmitDefaultValue:=False)>
		Protected m_PropertyBuildingMainRCV As Decimal
		<DataField("property_building_appurtenant_rcv")>
		<DataMember(Name:="PropertyBuildingAppurtenantRCV", EmitDefaultValue:=False)>
		Protected m_PropertyBuildingAppurtenantRCV As Decimal
		<DataField("property_contents_main_rcv")>
		<DataMember(Name:="PropertyContentsMainRCV", EmitDefaultValue:=False)>
		Protected m_PropertyContentsMainRCV As Decimal
		''' <summary>
		''' The ACV trio mirrors the RCV trio above, field for field. The two sets are stored
		''' separately, and nothing here compares an ACV value with its RCV counterpart.
		''' </summary>
		<DataField("property_building_main_acv")>
		<DataMember(Name:="PropertyBuildingMainACV", EmitDefaultValue:=False)>
		Protected m_PropertyBuildingMainACV As Decimal
		<DataField("property_building_appurtenant_acv")>
		<DataMember(Name:="PropertyBuildingAppurtenantACV", EmitDefaultValue:=False)>
		Protected m_PropertyBuildingAppurtenantACV As Decimal
		<DataField("property_contents_main_acv")>
		<DataMember(Name:="PropertyContentsMainACV", EmitDefaultValue:=False)>
		Protected m_PropertyContentsMainACV As Decimal
		<DataField("gross_loss_building_main_rcv")>
		<DataMember(Name:="GrossLossBuildingMainRCV", EmitDefaultValue:=False)>
		Protected m_GrossLossBuildingMainRCV As Decimal
		''' <summary>
		''' Gross loss is kept only as RCV, and covered damage below only as ACV. There is no
		''' gross-loss ACV or covered-damage RCV member to pair with these.
		''' </summary>
		<DataField("gross_loss_building_appurtenant_rcv")>
		<DataMember(Name:="GrossLossBuildingAppurtenantRCV", EmitDefaultValue:=False)>
		Protected m_GrossLossBuildingAppurtenantRCV As Decimal
		<DataField("gross_loss_contents_main_rcv")>
		<DataMember(Name:="GrossLossContentsMainRCV", EmitDefaultValue:=False)>
		Protected m_GrossLossContentsMainRCV As Decimal
		<DataField("covered_damage_building_main_acv")>
		<DataMember(Name:="CoveredDamageBuildingMainACV", EmitDefaultValue:=False)>
		Protected m_CoveredDamageBuildingMainACV As Decimal
		<DataField("covered_damage_building_appurtenant_acv")>
		<DataMember(Name:="CoveredDamageBuildingAppurtenantACV", EmitDefaultValue:=False)>
		Protected m_CoveredDamageBuildingAppurtenantACV As Decimal
		<DataField("covered_damage_contents_main_acv")>
		<DataMember(Name:="CoveredDamageContentsMainACV", EmitDefaultValue:=False)>
		Protected m_CoveredDamageContentsMainACV As Decimal
		<DataField("salvage_building_main_amount")>
		<DataMember(Name:="SalvageBuildingMainAmount", EmitDefaultValue:=False)>
		Protected m_SalvageBuildingMainAmount As Decimal
		<DataField("salvage_building_appurtenant_amount")>
		<DataMember(Name:="SalvageBuildingAppurtenantAmount", EmitDefaultValue:=False)>
		Protected m_SalvageBuildingAppurtenantAmount As Decimal
		<DataField("salvage_contents_main_amount")>
		<DataMember(Name:="SalvageContentsMainAmount", EmitDefaultValue:=False)>
		Protected m_SalvageContentsMainAmount As Decimal
		''' <summary>
		''' Like salvage, excess over limit is stored as a plain amount with no RCV or ACV split. It
		''' still follows the building main, building appurtenant and contents main pattern.
		''' </summary>
		<DataField("excess_over_limit_building_main_amount")>
		<DataMember(Name:="ExcessOverLimitBuildingMainAmount", EmitDefaultValue:=False)>
		Protected m_ExcessOverLimitBuildingMainAmount As Decimal
		<DataField("excess_over_limit_building_appurtenant_amount")>
		<DataMember(Name:="ExcessOverLimitBuildingAppurtenantAmount", EmitDefaultValue:=False)>
		Protected m_ExcessOverLimitBuildingAppurtenantAmount As Decimal
		<DataField("excess_over_limit_contents_main_amount")>
		<DataMember(Name:="ExcessOverLimitContentsMainAmount", EmitDefaultValue:=False)>
		Protected m_ExcessOverLimitContentsMainAmount As Decimal
		''' <summary>
		''' Claim payable is stored as given. Nothing in this class derives it from covered damage,
		''' deductible, salvage or excess, so those values and this one can disagree.
		''' </summary>
		<DataField("claim_payable_building_main_acv")>
		<DataMember(Name:="ClaimPayableBuildingMainACV", EmitDefaultValue:=False)>
		Protected m_ClaimPayableBuildingMainACV As Decimal
		<DataField("claim_payable_building_appurtenant_acv")>
		<DataMember(Name:="ClaimPayableBuildingAppurtenantACV", EmitDefaultValue:=False)>
		Protected m_ClaimPayableBuildingAppurtenantACV As Decimal
		<DataField("claim_payable_contents_main_acv")>
		<DataMember(Name:="ClaimPayableContentsMainACV", EmitDefaultValue:=False)>
		Protected m_ClaimPayableContentsMainACV As Decimal
		''' <summary>
		''' This is a single column with no building or contents split. Unlike its neighbours, it
		''' does not belong to any group of three.
		''' </summary>
		<DataField("recoverable_depreciation_amount")>
		<DataMember(Name:="RecoverableDepreciationAmount", EmitDefaultValue:=False)>
		Protected m_RecoverableDepreciationAmount As Decimal
		''' <summary>
		''' The names use the singular Content here, where the other members say Contents. Match the
		''' exact spelling when searching for this member.
		''' </summary>
		<DataField("salvage_content_withholding_amount")>
		<DataMember(Name:="SalvageContentWithholdingAmount", EmitDefaultValue:=False)>
		Protected m_SalvageContentWithholdingAmount As Decimal
		''' <summary>
		''' Removal protection comes as a pair, building main and contents main, with no appurtenant
		''' part. It falls outside the groups of three.
		''' </summary>
		<DataField("removal_protection_building_main_amount")>
		<DataMember(Name:="RemovalProtectionBuildingMainAmount", EmitDefaultValue:=False)>
		Protected m_RemovalProtectionBuildingMainAmount As Decimal
		<DataField("removal_protection_contents_main_amount")>
		<DataMember(Name:="RemovalProtectionContentsMainAmount", EmitDefaultValue:=False)>
		Protected m_RemovalProtectionContentsMainAmount As Decimal
		''' <summary>
		''' This date sits among the amounts, but it is still one of the eight dates covered by the
		''' serialization callbacks.
		''' </summary>
		<DataField("final_revisions_received_date")>
		<DataMember(Name:="FinalRevisionsReceivedDate", EmitDefaultValue:=False)>
		Protected m_FinalRevisionsReceivedDate As InsDateTime
		''' <summary>
		''' The column drops the _amount suffix that the wire name and property carry. The
		''' deductible, residual deductible and total recoverable depreciation columns below drop it
		''' the same way.
		''' </summary>
		<DataField("nonrecoverable_depreciation_building_main")>
		<DataMember(Name:="NonRecoverableDepreciationBuildingMainAmount", EmitDefaultValue:=False)>
		Protected m_NonRecoverableDepreciationBuildingMainAmount As Decimal
		<DataField("nonrecoverable_depreciation_building_appurtenant")>
		<DataMember(Name:="NonRecoverableDepreciationBuildingAppurtenantAmount", EmitDefaultValue:=False)>
		Protected m_NonRecoverableDepreciationBuildingAppurtenantAmount As Decimal
		<DataField("nonrecoverable_depreciation_contents_main")>
		<DataMember(Name:="NonRecoverableDepreciationContentsMainAmount", EmitDefaultValue:=False)>
		Protected m_NonRecoverableDepreciationContentsMainAmount As Decimal
		<DataField("deductible_building_main")>
		<DataMember(Name:="DeductibleBuildingMainAmount", EmitDefaultValue:=False)>
		Protected m_DeductibleBuildingMainAmount As Decimal
		<DataField("deductible_building_appurtenant")>
		<DataMember(Name:="DeductibleBuildingAppurtenantAmount", EmitDefaultValue:=False)>
		Protected m_DeductibleBuildingAppurtenantAmount As Decimal
		<DataField("deductible_contents_main")>
		<DataMember(Name:="DeductibleContentsMainAmount", EmitDefaultValue:=False)>
		Protected m_DeductibleContentsMainAmount As Decimal
		''' <summary>
		''' Residual deductible is a separate trio from the deductible trio above. Nothing in this
		''' class subtracts one from the other or links their values.
		''' </summary>
		<DataField("residual_deductible_building_main")>
		<DataMember(Name:="ResidualDeductibleBuildingMainAmount", EmitDefaultValue:=False)>
		Protected m_ResidualDeductibleBuildingMainAmount As Decimal
		<DataField("residual_deductible_building_appurtenant")>
		<DataMember(Name:="ResidualDeductibleBuildingAppurtenantAmount", EmitDefaultValue:=False)>
		Protected m_ResidualDeductibleBuildingAppurtenantAmount As Decimal
		<DataField("residual_deductible_contents_main")>
		<DataMember(Name:="ResidualDeductibleContentsMainAmount", EmitDefaultValue:=False)>
		Protected m_ResidualDeductibleContentsMainAmount As Decimal
		''' <summary>
		''' This field and the next two feed TotalRecoverableDepreciationTotalAmount. That
		''' property's name holds Total twice: once from the per-part columns and once for the sum.
		''' </summary>
		<DataField("total_recoverable_depreciation_building_main")>
		<DataMember(Name:="TotalRecoverableDepreciationBuildingMainAmount", EmitDefaultValue:=False)>
		Protected m_TotalRecoverableDepreciationBuildingMainAmount As Decimal
		<DataField("total_recoverable_depreciation_building_appurtenant")>
		<DataMember(Name:="TotalRecoverableDepreciationBuildingAppurtenantAmount", EmitDefaultValue:=False)>
		Protected m_TotalRecoverableDepreciationBuildingAppurtenantAmount As Decimal
		<DataField("total_recoverable_depreciation_contents_main")>
		<DataMember(Name:="TotalRecoverableDepreciationContentsMainAmount", EmitDefaultValue:=False)>
		Protected m_TotalRecoverableDepreciationContentsMainAmount As Decimal
		''' <summary>
		''' SentDate carries the extra True flag on its DataField, like the description columns. It
		''' is also the fifth date handled by each serialization callback.
		''' </summary>
		<DataField("sent_date", True)>
		<DataMember(Name:="SentDate", EmitDefaultValue:=False)>
		Protected m_SentDate As InsDateTime
		''' <summary>
		''' The three _dscr columns map to wire and property names that spell out Description.
		''' </summary>
		<DataField("xactwareassignmenttype_dscr", True)>
		<DataMember(Name:="XactwareAssignmentTypeDescription", EmitDefaultValue:=False)>
		Protected m_XactwareAssignmentTypeDescription As String = String.Empty
		<DataField("xactwareclaimappraisalstatus_dscr", True)>
		<DataMember(Name:="XactwareClaimAppraisalStatusDescription", EmitDefaultValue:=False)>
		Protected m_XactwareClaimAppraisalStatusDescription As String = String.Empty
		''' <summary>
		''' This text column is separate from the XactwareStatusExport collection. The collection is
		''' never read to fill it.
		''' </summary>
		<DataField("xactwarestatusexporttype_dscr", True)>
		<DataMember(Name:="XactwareStatusExportTypeDescription", EmitDefaultValue:=False)>
		Protected m_XactwareStatusExportTypeDescription As String = String.Empty
		''' <summary>
		''' This string is not handled by the serialization callbacks. A value of spaces only is
		''' sent as it stands, and a value missing from an incoming message stays Nothing after
		''' deserialization.
		''' </summary>
		<DataField("claimappraiser_display_name", True)>
		<DataMember(Name:="ClaimAppraiserDisplayName", EmitDefaultValue:=False)>
		Protected m_ClaimAppraiserDisplayName As String = String.Empty

		''' <summary>
		''' These two members have a DataMember but no DataField, unlike the column-backed fields
		''' above. They travel in the contract only.
		''' </summary>
		<DataMember(Name:="CoinsurancePenaltyAmount", EmitDefaultValue:=False)>
		Protected m_CoinsurancePenaltyAmount As Decimal = 0
		''' <summary>
		''' This string also sits outside the callbacks. An empty value is therefore written as an
		''' empty element rather than left out, and whitespace reaches the receiver unchanged.
		''' </summary>
		<DataMember(Name:="CoinsurancePenaltyCalculation", EmitDefaultValue:=False)>
		Protected m_CoinsurancePenaltyCalculation As String = String.Empty

		''' <summary>
		''' The four totals below are read-only sums of their three part amounts, recomputed on
		''' every read. These backing fields are never assigned in this class.
		''' </summary>
		<DataMember(Name:="NonRecoverableDepreciationTotalAmount", EmitDefaultValue:=False)>
		Protected m_NonRecoverableDepreciationTotalAmount As Decimal
		''' <summary>
		''' A message that does carry these names still fills the fields. The read-only properties
		''' ignore them and recompute from the parts, so any incoming total has no effect on what is
		''' read.
		''' </summary>
		<DataMember(Name:="DeductibleTotalAmount", EmitDefaultValue:=False)>
		Protected m_DeductibleTotalAmount As Decimal
		<DataMember(Name:="ResidualDeductibleTotalAmount", EmitDefaultValue:=False)>
		Protected m_ResidualDeductibleTotalAmount As Decimal
		<DataMember(Name:="TotalRecoverableDepreciationTotalAmount", EmitDefaultValue:=False)>
		Protected m_TotalRecoverableDepreciationTotalAmount As Decimal


		''' <summary>
		''' The navigation objects below are created on first read by their getters. Any code that
		''' reads them, including the Children accessors, leaves a non-Nothing object that is then
		''' emitted on the wire.
		''' </summary>
		<DataMember(Name:="XactwareStatusExport", EmitDefaultValue:=False)>
		Protected m_XactwareStatusExport As InsCollection(Of XactwareStatusExport)
		''' <summary>
		''' This type and XactwareStatusExport are both named in KnownType attributes on the class.
		''' The serializer can accept them where the declared type is a base type.
		''' </summary>
		<DataMember(Name:="XactwareFieldAdjuster", EmitDefaultValue:=False)>
		Protected m_XactwareFieldAdjuster As XactwareFieldAdjuster
		<DataMember(Name:="XactwareTransmission", EmitDefaultValue:=False)>
		Protected m_XactwareTransmission As XactwareTransmission

		''' <summary>
		''' This field is not a DataMember, so it is absent after deserialization. The Children
		''' getter rebuilds it on first access.
		''' </summary>
		<System.NonSerialized()>
		Private m_Children As Children(Of XactwareAppraisalEstimate)

#End Region
#Region "Properties"
		''' <summary>
		''' Every scalar setter below passes its field, the new value, the property name as a string
		''' and True to SetFieldValue. The string always equals the property name, not the DataField
		''' column, and new properties follow the same pattern.
		''' </summary>
		Public Property XactwareAppraisalEstimateId As Integer
			Get
				Return m_XactwareAppraisalEstimateId
			End Get
			Set(value As Integer)
				SetFieldValue(m_XactwareAppraisalEstimateId, value, "XactwareAppraisalEstimateId", True)
			End Set
		End Property
		''' <summary>
		''' DebuggerDisplay evaluates this property together with TransactionIdentifier. Renaming
		''' either one means updating the attribute text too.
		''' </summary>
		Public Property ClaimControlId As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimControlId, value, "ClaimControlId", True)
			End Set
		End Property
		''' <summary>
		''' Used with ClaimControlId, this is a second whole number for the claim control. Both are
		''' plain Integers with no range check in this class.
		''' </summary>
		Public Property ClaimControlPropertyNum As Integer
			Get
				Return m_ClaimControlPropertyNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimControlPropertyNum, value, "ClaimControlPropertyNum", True)
			End Set
		End Property
		''' <summary>
		''' Between OnSerializingMethod and OnSerializedMethod, this can return Nothing for a value
		''' that was blank. Code running during a write sees Nothing rather than String.Empty.
		''' </summary>
		Public Property TransactionIdentifier As String
			Get
				Return m_TransactionIdentifier
			End Get
			Set(value As String)
				SetFieldValue(m_TransactionIdentifier, value, "TransactionIdentifier", True)
			End Set
		End Property
		Public Property OriginalTransactionIdentifier As String
			Get
				Return m_OriginalTransactionIdentifier
			End Get
			Set(value As String)
				SetFieldValue(m_OriginalTransactionIdentifier, value, "OriginalTransactionIdentifier", True)
			End Set
		End Property
		Public Property PolicyTypeId As Integer
			Get
				Return m_PolicyTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_PolicyTypeId, value, "PolicyTypeId", True)
			End Set
		End Property
		Public Property ProgramTypeId As Integer
			Get
				Return m_ProgramTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ProgramTypeId, value, "ProgramTypeId", True)
			End Set
		End Property
		''' <summary>
		''' The setter itself applies no range check. A zero or negative unit count goes to
		''' SetFieldValue the same as any other value.
		''' </summary>
		Public Property NumberOfUnits As Integer
			Get
				Return m_NumberOfUnits
			End Get
			Set(value As Integer)
				SetFieldValue(m_NumberOfUnits, value, "NumberOfUnits", True)
			End Set
		End Property
		Public Property XactwareClaimAppraisalStatusId As Integer
			Get
				Return m_XactwareClaimAppraisalStatusId
			End Get
			Set(value As Integer)
				SetFieldValue(m_XactwareClaimAppraisalStatusId, value, "XactwareClaimAppraisalStatusId", True)
			End Set
		End Property
		''' <summary>
		''' During a write, an empty date is switched to its nothing state. OnSerializedMethod
		''' switches it back, so this getter returns the empty form again once the write completes.
		''' </summary>
		Public Property AssignmentDate As InsDateTime
			Get
				Return m_AssignmentDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_AssignmentDate, value, "AssignmentDate", True)
			End Set
		End Property
		Public Property InsideAdjusterId As Integer
			Get
				Return m_InsideAdjusterId
			End Get
			Set(value As Integer)
				SetFieldValue(m_InsideAdjusterId, value, "InsideAdjusterId", True)
			End Set
		End Property
		Public Property XactwareUserID As String
			Get
				Return m_XactwareUserID
			End Get
			Set(value As String)
				SetFieldValue(m_XactwareUserID, value, "XactwareUserID", True)
			End Set
		End Property
		Public Property ContactedDate As InsDateTime
			Get
				Return m_ContactedDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_ContactedDate, value, "ContactedDate", True)
			End Set
		End Property
		Public Property EstimateApprovedDate As InsDateTime
			Get
				Return m_EstimateApprovedDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_EstimateApprovedDate, value, "EstimateApprovedDate", True)
			End Set
		End Property
		''' <summary>
		''' Setting this id leaves the XactwareFieldAdjuster object as it was. A caller changing the
		''' linked adjuster has to set both.
		''' </summary>
		Public Property XactwareFieldAdjusterId As Integer
			Get
				Return m_XactwareFieldAdjusterId
			End Get
			Set(value As Integer)
				SetFieldValue(m_XactwareFieldAdjusterId, value, "XactwareFieldAdjusterId", True)
			End Set
		End Property
		Public Property ClaimAppraiserId As Integer
			Get
				Return m_ClaimAppraiserId
			End Get
			Set(value As Integer)
				SetFieldValue(m_ClaimAppraiserId, value, "ClaimAppraiserId", True)
			End Set
		End Property
		Public Property XactwareAssignmentTypeId As Integer
			Get
				Return m_XactwareAssignmentTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_XactwareAssignmentTypeId, value, "XactwareAssignmentTypeId", True)
			End Set
		End Property
		''' <summary>
		''' As with the field adjuster, setting this id does not replace or reload the
		''' XactwareTransmission object.
		''' </summary>
		Public Property XactwareTransmissionId As Integer
			Get
				Return m_XactwareTransmissionId
			End Get
			Set(value As Integer)
				SetFieldValue(m_XactwareTransmissionId, value, "XactwareTransmissionId", True)
			End Set
		End Property
		Public Property EstimateReceivedDate As InsDateTime
			Get
				Return m_EstimateReceivedDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_EstimateReceivedDate, value, "EstimateReceivedDate", True)
			End Set
		End Property
		''' <summary>
		''' No sequence or range check is made here. Supplement numbers are stored exactly as given.
		''' </summary>
		Public Property SupplementNumber As Integer
			Get
				Return m_SupplementNumber
			End Get
			Set(value As Integer)
				SetFieldValue(m_SupplementNumber, value, "SupplementNumber", True)
			End Set
		End Property
		Public Property XactwareCancelCategoryTypeId As Integer
			Get
				Return m_XactwareCancelCategoryTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_XactwareCancelCategoryTypeId, value, "XactwareCancelCategoryTypeId", True)
			End Set
		End Property
		Public Property CancelComments As String
			Get
				Return m_CancelComments
			End Get
			Set(value As String)
				SetFieldValue(m_CancelComments, value, "CancelComments", True)
			End Set
		End Property
		Public Property InspectionDate As InsDateTime
			Get
				Return m_InspectionDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_InspectionDate, value, "InspectionDate", True)
			End Set
		End Property
		Public Property EstimateCompleteDate As InsDateTime
			Get
				Return m_EstimateCompleteDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_EstimateCompleteDate, value, "EstimateCompleteDate", True)
			End Set
		End Property
		''' <summary>
		''' Every amount setter takes any Decimal, negatives included. No rounding is applied in
		''' this class before the value reaches SetFieldValue.
		''' </summary>
		Public Property PropertyBuildingMainRCV As Decimal
			Get
				Return m_PropertyBuildingMainRCV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PropertyBuildingMainRCV, value, "PropertyBuildingMainRCV", True)
			End Set
		End Property
		Public Property PropertyBuildingAppurtenantRCV As Decimal
			Get
				Return m_PropertyBuildingAppurtenantRCV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PropertyBuildingAppurtenantRCV, value, "PropertyBuildingAppurtenantRCV", True)
			End Set
		End Property
		Public Property PropertyContentsMainRCV As Decimal
			Get
				Return m_PropertyContentsMainRCV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PropertyContentsMainRCV, value, "PropertyContentsMainRCV", True)
			End Set
		End Property
		Public Property PropertyBuildingMainACV As Decimal
			Get
				Return m_PropertyBuildingMainACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PropertyBuildingMainACV, value, "PropertyBuildingMainACV", True)
			End Set
		End Property
		Public Property PropertyBuildingAppurtenantACV As Decimal
			Get
				Return m_PropertyBuildingAppurtenantACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PropertyBuildingAppurtenantACV, value, "PropertyBuildingAppurtenantACV", True)
			End Set
		End Property
		Public Property PropertyContentsMainACV As Decimal
			Get
				Return m_PropertyContentsMainACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PropertyContentsMainACV, value, "PropertyContentsMainACV", True)
			End Set
		End Property
		Public Property GrossLossBuildingMainRCV As Decimal
			Get
				Return m_GrossLossBuildingMainRCV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_GrossLossBuildingMainRCV, value, "GrossLossBuildingMainRCV", True)
			End Set
		End Property
		Public Property GrossLossBuildingAppurtenantRCV As Decimal
			Get
				Return m_GrossLossBuildingAppurtenantRCV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_GrossLossBuildingAppurtenantRCV, value, "GrossLossBuildingAppurtenantRCV", True)
			End Set
		End Property
		Public Property GrossLossContentsMainRCV As Decimal
			Get
				Return m_GrossLossContentsMainRCV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_GrossLossContentsMainRCV, value, "GrossLossContentsMainRCV", True)
			End Set
		End Property
		Public Property CoveredDamageBuildingMainACV As Decimal
			Get
				Return m_CoveredDamageBuildingMainACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CoveredDamageBuildingMainACV, value, "CoveredDamageBuildingMainACV", True)
			End Set
		End Property
		Public Property CoveredDamageBuildingAppurtenantACV As Decimal
			Get
				Return m_CoveredDamageBuildingAppurtenantACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CoveredDamageBuildingAppurtenantACV, value, "CoveredDamageBuildingAppurtenantACV", True)
			End Set
		End Property
		Public Property CoveredDamageContentsMainACV As Decimal
			Get
				Return m_CoveredDamageContentsMainACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CoveredDamageContentsMainACV, value, "CoveredDamageContentsMainACV", True)
			End Set
		End Property
		Public Property SalvageBuildingMainAmount As Decimal
			Get
				Return m_SalvageBuildingMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_SalvageBuildingMainAmount, value, "SalvageBuildingMainAmount", True)
			End Set
		End Property
		Public Property SalvageBuildingAppurtenantAmount As Decimal
			Get
				Return m_SalvageBuildingAppurtenantAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_SalvageBuildingAppurtenantAmount, value, "SalvageBuildingAppurtenantAmount", True)
			End Set
		End Property
		Public Property SalvageContentsMainAmount As Decimal
			Get
				Return m_SalvageContentsMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_SalvageContentsMainAmount, value, "SalvageContentsMainAmount", True)
			End Set
		End Property
		Public Property ExcessOverLimitBuildingMainAmount As Decimal
			Get
				Return m_ExcessOverLimitBuildingMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ExcessOverLimitBuildingMainAmount, value, "ExcessOverLimitBuildingMainAmount", True)
			End Set
		End Property
		Public Property ExcessOverLimitBuildingAppurtenantAmount As Decimal
			Get
				Return m_ExcessOverLimitBuildingAppurtenantAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ExcessOverLimitBuildingAppurtenantAmount, value, "ExcessOverLimitBuildingAppurtenantAmount", True)
			End Set
		End Property
		Public Property ExcessOverLimitContentsMainAmount As Decimal
			Get
				Return m_ExcessOverLimitContentsMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ExcessOverLimitContentsMainAmount, value, "ExcessOverLimitContentsMainAmount", True)
			End Set
		End Property
		Public Property ClaimPayableBuildingMainACV As Decimal
			Get
				Return m_ClaimPayableBuildingMainACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ClaimPayableBuildingMainACV, value, "ClaimPayableBuildingMainACV", True)
			End Set
		End Property
		Public Property ClaimPayableBuildingAppurtenantACV As Decimal
			Get
				Return m_ClaimPayableBuildingAppurtenantACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ClaimPayableBuildingAppurtenantACV, value, "ClaimPayableBuildingAppurtenantACV", True)
			End Set
		End Property
		Public Property ClaimPayableContentsMainACV As Decimal
			Get
				Return m_ClaimPayableContentsMainACV
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ClaimPayableContentsMainACV, value, "ClaimPayableContentsMainACV", True)
			End Set
		End Property
		Public Property RecoverableDepreciationAmount As Decimal
			Get
				Return m_RecoverableDepreciationAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_RecoverableDepreciationAmount, value, "RecoverableDepreciationAmount", True)
			End Set
		End Property
		Public Property SalvageContentWithholdingAmount As Decimal
			Get
				Return m_SalvageContentWithholdingAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_SalvageContentWithholdingAmount, value, "SalvageContentWithholdingAmount", True)
			End Set
		End Property
		Public Property RemovalProtectionBuildingMainAmount As Decimal
			Get
				Return m_RemovalProtectionBuildingMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_RemovalProtectionBuildingMainAmount, value, "RemovalProtectionBuildingMainAmount", True)
			End Set
		End Property
		Public Property RemovalProtectionContentsMainAmount As Decimal
			Get
				Return m_RemovalProtectionContentsMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_RemovalProtectionContentsMainAmount, value, "RemovalProtectionContentsMainAmount", True)
			End Set
		End Property
		Public Property FinalRevisionsReceivedDate As InsDateTime
			Get
				Return m_FinalRevisionsReceivedDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_FinalRevisionsReceivedDate, value, "FinalRevisionsReceivedDate", True)
			End Set
		End Property
		Public Property NonRecoverableDepreciationBuildingMainAmount As Decimal
			Get
				Return m_NonRecoverableDepreciationBuildingMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_NonRecoverableDepreciationBuildingMainAmount, value, "NonRecoverableDepreciationBuildingMainAmount", True)
			End Set
		End Property
		Public Property NonRecoverableDepreciationBuildingAppurtenantAmount As Decimal
			Get
				Return m_NonRecoverableDepreciationBuildingAppurtenantAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_NonRecoverableDepreciationBuildingAppurtenantAmount, value, "NonRecoverableDepreciationBuildingAppurtenantAmount", True)
			End Set
		End Property
		Public Property NonRecoverableDepreciationContentsMainAmount As Decimal
			Get
				Return m_NonRecoverableDepreciationContentsMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_NonRecoverableDepreciationContentsMainAmount, value, "NonRecoverableDepreciationContentsMainAmount", True)
			End Set
		End Property
		''' <summary>
		''' Changing any deductible part changes DeductibleTotalAmount on its next read, because the
		''' total keeps no copy of its own.
		''' </summary>
		Public Property DeductibleBuildingMainAmount As Decimal
			Get
				Return m_DeductibleBuildingMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_DeductibleBuildingMainAmount, value, "DeductibleBuildingMainAmount", True)
			End Set
		End Property
		Public Property DeductibleBuildingAppurtenantAmount As Decimal
			Get
				Return m_DeductibleBuildingAppurtenantAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_DeductibleBuildingAppurtenantAmount, value, "DeductibleBuildingAppurtenantAmount", True)
			End Set
		End Property
		Public Property DeductibleContentsMainAmount As Decimal
			Get
				Return m_DeductibleContentsMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_DeductibleContentsMainAmount, value, "DeductibleContentsMainAmount", True)
			End Set
		End Property
		Public Property ResidualDeductibleBuildingMainAmount As Decimal
			Get
				Return m_ResidualDeductibleBuildingMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ResidualDeductibleBuildingMainAmount, value, "ResidualDeductibleBuildingMainAmount", True)
			End Set
		End Property
		Public Property ResidualDeductibleBuildingAppurtenantAmount As Decimal
			Get
				Return m_ResidualDeductibleBuildingAppurtenantAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ResidualDeductibleBuildingAppurtenantAmount, value, "ResidualDeductibleBuildingAppurtenantAmount", True)
			End Set
		End Property
		Public Property ResidualDeductibleContentsMainAmount As Decimal
			Get
				Return m_ResidualDeductibleContentsMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_ResidualDeductibleContentsMainAmount, value, "ResidualDeductibleContentsMainAmount", True)
			End Set
		End Property
		Public Property TotalRecoverableDepreciationBuildingMainAmount As Decimal
			Get
				Return m_TotalRecoverableDepreciationBuildingMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_TotalRecoverableDepreciationBuildingMainAmount, value, "TotalRecoverableDepreciationBuildingMainAmount", True)
			End Set
		End Property
		Public Property TotalRecoverableDepreciationBuildingAppurtenantAmount As Decimal
			Get
				Return m_TotalRecoverableDepreciationBuildingAppurtenantAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_TotalRecoverableDepreciationBuildingAppurtenantAmount, value, "TotalRecoverableDepreciationBuildingAppurtenantAmount", True)
			End Set
		End Property
		Public Property TotalRecoverableDepreciationContentsMainAmount As Decimal
			Get
				Return m_TotalRecoverableDepreciationContentsMainAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_TotalRecoverableDepreciationContentsMainAmount, value, "TotalRecoverableDepreciationContentsMainAmount", True)
			End Set
		End Property
		''' <summary>
		''' SentDate follows the same empty and nothing handling as the other seven dates during
		''' serialization.
		''' </summary>
		Public Property SentDate As InsDateTime
			Get
				Return m_SentDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(m_SentDate, value, "SentDate", True)
			End Set
		End Property
		Public Property XactwareAssignmentTypeDescription As String
			Get
				Return m_XactwareAssignmentTypeDescription
			End Get
			Set(value As String)
				SetFieldValue(m_XactwareAssignmentTypeDescription, value, "XactwareAssignmentTypeDescription", True)
			End Set
		End Property
		Public Property XactwareClaimAppraisalStatusDescription As String
			Get
				Return m_XactwareClaimAppraisalStatusDescription
			End Get
			Set(value As String)
				SetFieldValue(m_XactwareClaimAppraisalStatusDescription, value, "XactwareClaimAppraisalStatusDescription", True)
			End Set
		End Property
		Public Property XactwareStatusExportTypeDescription As String
			Get
				Return m_XactwareStatusExportTypeDescription
			End Get
			Set(value As String)
				SetFieldValue(m_XactwareStatusExportTypeDescription, value, "XactwareStatusExportTypeDescription", True)
			End Set
		End Property
		Public Property ClaimAppraiserDisplayName As String
			Get
				Return m_ClaimAppraiserDisplayName
			End Get
			Set(value As String)
				SetFieldValue(m_ClaimAppraiserDisplayName, value, "ClaimAppraiserDisplayName", True)
			End Set
		End Property

		''' <summary>
		''' This setter goes through SetFieldValue with True, the same way as the column-backed
		''' amounts, even though no column backs it.
		''' </summary>
		Public Property CoinsurancePenaltyAmount As Decimal
			Get
				Return m_CoinsurancePenaltyAmount
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CoinsurancePenaltyAmount, value, "CoinsurancePenaltyAmount", True)
			End Set

		End Property
		Public Property CoinsurancePenaltyCalculation As String
			Get
				Return m_CoinsurancePenaltyCalculation
			End Get
			Set(value As String)
				SetFieldValue(m_CoinsurancePenaltyCalculation, value, "CoinsurancePenaltyCalculation", True)
			End Set

		End Property


		''' <summary>
		''' For example, 1000 building main + 250 appurtenant + 500 contents gives 1750. No rounding
		''' is applied, and a part left at zero simply adds nothing.
		''' </summary>
		Public ReadOnly Property NonRecoverableDepreciationTotalAmount As Decimal
			Get
				' The three parts are read through their properties. Decimal addition throws
				' OverflowException, rather than wrapping, if the sum passes Decimal.MaxValue.
				Return NonRecoverableDepreciationBuildingMainAmount + NonRecoverableDepreciationBuildingAppurtenantAmount +
					 NonRecoverableDepreciationContentsMainAmount
			End Get

		End Property

		''' <summary>
		''' This is the sum of the three deductible parts, for example 500 + 100 + 250 = 850. Each
		''' read uses the current part values, so it never goes stale.
		''' </summary>
		Public ReadOnly Property DeductibleTotalAmount As Decimal
			Get
				' If only the contents part is set, say to 250, the sum is 0 + 0 + 250 = 250.
				' There is no setter, so the only way to change the total is to change a part.
				Return DeductibleBuildingMainAmount +
					DeductibleBuildingAppurtenantAmount +
					DeductibleContentsMainAmount
			End Get

		End Property

		''' <summary>
		''' This is the sum of the three residual deductible parts. It is computed independently of
		''' DeductibleTotalAmount and is not derived from it.
		''' </summary>
		Public ReadOnly Property ResidualDeductibleTotalAmount As Decimal
			Get
				' For example, parts of 200, 0 and 50 give 250, whatever DeductibleTotalAmount
				' happens to be at the time.
				Return ResidualDeductibleBuildingMainAmount +
					ResidualDeductibleBuildingAppurtenantAmount +
					ResidualDeductibleContentsMainAmount
			End Get

		End Property

		''' <summary>
		''' This is the sum of the three per-part total recoverable depreciation amounts. It is
		''' separate from RecoverableDepreciationAmount, which is a single stored value and is not
		''' part of this sum.
		''' </summary>
		Public ReadOnly Property TotalRecoverableDepreciationTotalAmount As Decimal
			Get
				' For example, 300 + 40 + 60 gives 400, while RecoverableDepreciationAmount may
				' hold a different value entirely.
				Return TotalRecoverableDepreciationBuildingMainAmount +
					TotalRecoverableDepreciationBuildingAppurtenantAmount +
					TotalRecoverableDepreciationContentsMainAmount
			End Get

		End Property

		''' <summary>
		''' The setter replaces the whole collection object. Adding or removing exports goes through
		''' the collection returned by the getter instead.
		''' </summary>
		Public Property XactwareStatusExport As InsCollection(Of XactwareStatusExport)
			Get
				' The getter never returns Nothing. If the setter stored Nothing, the next read
				' replaces it with a new empty collection.
				If m_XactwareStatusExport Is Nothing Then m_XactwareStatusExport = New InsCollection(Of XactwareStatusExport)()
				' The lazily created collection is stored directly into the field. It does not
				' pass through the setter or SetFieldValue.
				Return m_XactwareStatusExport
			End Get
			Set(value As InsCollection(Of XactwareStatusExport))
				' The navigation setters pass False as the last argument, where every scalar
				' setter passes True.
				SetFieldValue(m_XactwareStatusExport, value, "XactwareStatusExport", False)
			End Set
		End Property
		Public Property XactwareFieldAdjuster As XactwareFieldAdjuster
			Get
				' A missing field adjuster reads back as a new default instance, not Nothing. Test
				' the Id field, not the object, to tell whether one is linked.
				If m_XactwareFieldAdjuster Is Nothing Then m_XactwareFieldAdjuster = New XactwareFieldAdjuster()
				' Like the collection, the default adjuster is assigned straight to the field
				' without SetFieldValue.
				Return m_XactwareFieldAdjuster
			End Get
			Set(value As XactwareFieldAdjuster)
				SetFieldValue(m_XactwareFieldAdjuster, value, "XactwareFieldAdjuster", False)
			End Set
		End Property
		Public Property XactwareTransmission As XactwareTransmission
			Get
				' Like the field adjuster, this is never Nothing when read. Use
				' XactwareTransmissionId to see whether a transmission is actually linked.
				If m_XactwareTransmission Is Nothing Then m_XactwareTransmission = New XactwareTransmission()
				Return m_XactwareTransmission
			End Get
			Set(value As XactwareTransmission)
				' The same False flag and direct lazy creation apply here as for the other two
				' navigation members.
				SetFieldValue(m_XactwareTransmission, value, "XactwareTransmission", False)
			End Set
		End Property

		''' <summary>
		''' The child map is built once per instance and wraps the base class children, so the base
		''' children are kept. The registered names match the property names, and the get and set
		''' lambdas go through the lazy properties.
		''' </summary>
		Public Overrides ReadOnly Property Children As Children
			Get
				' The map is checked and built on first read only. Later reads return the same
				' object, so registrations added here apply for the life of the instance.
				If m_Children Is Nothing Then
					' Each Add pairs a name with a getter and setter on this type. A new
					' navigation property must be registered here, or anything walking Children
					' will not see it.
					m_Children = New Children(Of XactwareAppraisalEstimate)(MyBase.Children)
					' The lambdas take the estimate as x and do not capture Me. Each registration
					' works on whichever XactwareAppraisalEstimate the map is given.
					m_Children.Add(Of XactwareFieldAdjuster)("XactwareFieldAdjuster", Function(x) x.XactwareFieldAdjuster,
								 Sub(x, y) x.XactwareFieldAdjuster = y)
					' The setter lambda assigns through the property, so a child set via the map
					' reaches SetFieldValue with False, exactly like a direct assignment.
					m_Children.Add(Of XactwareTransmission)("XactwareTransmission", Function(x) x.XactwareTransmission,
								 Sub(x, y) x.XactwareTransmission = y)
					' The type argument is the whole InsCollection(Of XactwareStatusExport). The
					' registered getter and setter therefore handle the collection object, not
					' single exports.
					m_Children.Add(Of InsCollection(Of XactwareStatusExport))("XactwareStatusExport", Function(x) x.XactwareStatusExport,
								 Sub(x, y) x.XactwareStatusExport = y)
				End If
				Return m_Children
			End Get
		End Property

#End Region

#Region "Constructor"

		''' <summary>
		''' VB runs field initializers, such as the String.Empty defaults, only after MyBase.New
		''' returns. During the base constructor, these fields are still Nothing or zero.
		''' </summary>
		Public Sub New()
			MyBase.New()
		End Sub

#End Region

#Region "Serialization Methods"

		''' <summary>
		''' Before writing, empty dates are turned into their nothing state and blank strings into
		''' Nothing. Because EmitDefaultValue is False, blank strings are then left out of the
		''' message instead of being sent as empty text. OnSerialized and OnDeserialized must
		''' reverse exactly this set of fields, so all three lists have to change together.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			'some things that should be pop'd off before sending over the wire can go here

			If m_AssignmentDate.IsEmpty() Then m_AssignmentDate.SetToNothing()
			' The date lines here, in OnSerializedMethod and in OnDeserializedMethod use the same
			' eight fields in the same order, so the three lists can be compared line by line.
			If m_ContactedDate.IsEmpty() Then m_ContactedDate.SetToNothing()
			If m_EstimateApprovedDate.IsEmpty() Then m_EstimateApprovedDate.SetToNothing()
			If m_EstimateReceivedDate.IsEmpty() Then m_EstimateReceivedDate.SetToNothing()
			If m_SentDate.IsEmpty() Then m_SentDate.SetToNothing()
			If m_InspectionDate.IsEmpty() Then m_InspectionDate.SetToNothing()
			If m_EstimateCompleteDate.IsEmpty() Then m_EstimateCompleteDate.SetToNothing()
			If m_FinalRevisionsReceivedDate.IsEmpty() Then m_FinalRevisionsReceivedDate.SetToNothing()
			' String.IsNullOrWhiteSpace also drops identifiers and comments made only of spaces.
			' They are not sent and come back as String.Empty.
			If String.IsNullOrWhiteSpace(m_TransactionIdentifier) Then m_TransactionIdentifier = Nothing
			If String.IsNullOrWhiteSpace(m_XactwareAssignmentTypeDescription) Then m_XactwareAssignmentTypeDescription = Nothing
			If String.IsNullOrWhiteSpace(m_XactwareClaimAppraisalStatusDescription) Then m_XactwareClaimAppraisalStatusDescription = Nothing
			If String.IsNullOrWhiteSpace(m_XactwareStatusExportTypeDescription) Then m_XactwareStatusExportTypeDescription = Nothing
			' CancelComments ends the list. OriginalTransactionIdentifier, XactwareUserID,
			' ClaimAppraiserDisplayName and CoinsurancePenaltyCalculation are not blanked, so they
			' go out as they are.
			If String.IsNullOrWhiteSpace(m_CancelComments) Then m_CancelComments = Nothing
		End Sub

		''' <summary>
		''' This runs after the write and puts the in-memory object back to its empty-not-nothing
		''' state. Without it, the same instance used after a send would hold Nothing strings and
		''' nothing-state dates. It must mirror the fields cleared in OnSerializingMethod.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			'this is called after the object has been Serialized, important if the object is going to be used internally after
			'being sent via the wire

			If m_AssignmentDate.IsNothing() Then m_AssignmentDate.SetToEmpty()
			' Any date in its nothing state is set to empty, whether this write or something
			' earlier put it there. After a completed write, no date is left in its nothing state.
			If m_ContactedDate.IsNothing() Then m_ContactedDate.SetToEmpty()
			If m_EstimateApprovedDate.IsNothing() Then m_EstimateApprovedDate.SetToEmpty()
			If m_EstimateReceivedDate.IsNothing() Then m_EstimateReceivedDate.SetToEmpty()
			If m_SentDate.IsNothing() Then m_SentDate.SetToEmpty()
			If m_InspectionDate.IsNothing() Then m_InspectionDate.SetToEmpty()
			If m_EstimateCompleteDate.IsNothing() Then m_EstimateCompleteDate.SetToEmpty()
			If m_FinalRevisionsReceivedDate.IsNothing() Then m_FinalRevisionsReceivedDate.SetToEmpty()
			' For example, an identifier of three spaces becomes Nothing before the write, is not
			' sent, and becomes String.Empty here. The sender's own copy loses the spaces too.
			If m_TransactionIdentifier Is Nothing Then m_TransactionIdentifier = String.Empty
			If m_XactwareAssignmentTypeDescription Is Nothing Then m_XactwareAssignmentTypeDescription = String.Empty
			If m_XactwareClaimAppraisalStatusDescription Is Nothing Then m_XactwareClaimAppraisalStatusDescription = String.Empty
			If m_XactwareStatusExportTypeDescription Is Nothing Then m_XactwareStatusExportTypeDescription = String.Empty
			' If the write throws, the serializer does not call this method. The instance then
			' keeps its Nothing strings and nothing-state dates.
			If m_CancelComments Is Nothing Then m_CancelComments = String.Empty

		End Sub

		''' <summary>
		''' DataContractSerializer does not run constructors or field initializers, so a member left
		''' out of the message arrives as Nothing, not String.Empty. This restores the same empty
		''' defaults a new instance would have. Strings not listed here can still be Nothing after a
		''' round trip.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' This runs after this object's members have been read from the message. Every field
			' that arrived is already in place, and only those still in their nothing state are
			' changed.
			If m_AssignmentDate.IsNothing() Then m_AssignmentDate.SetToEmpty()
			If m_ContactedDate.IsNothing() Then m_ContactedDate.SetToEmpty()
			If m_EstimateApprovedDate.IsNothing() Then m_EstimateApprovedDate.SetToEmpty()
			If m_EstimateReceivedDate.IsNothing() Then m_EstimateReceivedDate.SetToEmpty()
			If m_SentDate.IsNothing() Then m_SentDate.SetToEmpty()
			If m_InspectionDate.IsNothing() Then m_InspectionDate.SetToEmpty()
			If m_EstimateCompleteDate.IsNothing() Then m_EstimateCompleteDate.SetToEmpty()
			If m_FinalRevisionsReceivedDate.IsNothing() Then m_FinalRevisionsReceivedDate.SetToEmpty()
			' Only these five strings are normalised. This matches the five blanked in
			' OnSerializingMethod, so adding a string there without adding it here would leave it
			' Nothing on the receiving side.
			If m_TransactionIdentifier Is Nothing Then m_TransactionIdentifier = String.Empty
			If m_XactwareAssignmentTypeDescription Is Nothing Then m_XactwareAssignmentTypeDescription = String.Empty
			If m_XactwareClaimAppraisalStatusDescription Is Nothing Then m_XactwareClaimAppraisalStatusDescription = String.Empty
			If m_XactwareStatusExportTypeDescription Is Nothing Then m_XactwareStatusExportTypeDescription = String.Empty
			' Strings that did arrive, including whitespace-only ones from a sender without these
			' callbacks, are kept as received. Only Nothing is replaced with String.Empty.
			If m_CancelComments Is Nothing Then m_CancelComments = String.Empty

		End Sub

#End Region

	End Class
End Namespace
