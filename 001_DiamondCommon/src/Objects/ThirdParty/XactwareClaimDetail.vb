Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.ThirdParty


	''' <summary>
	''' Flood claim details exchanged with the estimating service. Every member sets
	''' EmitDefaultValue False, so any member still at its type default (0, 0D, False or Nothing) is
	''' left out of the payload and read back as that same default.
	''' </summary>
	<Serializable()> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "XactwareClaimDetail", "", "claimcontrol_id, xactwareappraisalestimate_id")> _
	Public Class XactwareClaimDetail
		Inherits InsObject

		''' <summary>
		''' An id of 0 is never written, so the receiver cannot tell a zero id from one that was not
		''' sent.
		''' </summary>
		<DataField("claimcontrol_id")> _
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> _
		Protected m_ClaimControlId As Integer

		''' <summary>
		''' The same zero rule as ClaimControlId holds here: an id of 0 is left out of the payload
		''' and read back as 0. This field's column is the second of the two listed in the last
		''' argument of the class's DataTable attribute, beside claimcontrol_id.
		''' </summary>
		<DataField("xactwareappraisalestimate_id")> _
		<DataMember(Name:="XactwareAppraisalEstimateId", EmitDefaultValue:=False)> _
		Protected m_XactwareAppraisalEstimateId As Integer

		''' <summary>
		''' The DataMember Name is the name the other side sees, and it need not match the column or
		''' field name (adjuster_claimfirm_number is sent as AdjusterClaimFirmNum). Changing a Name
		''' changes the contract for every client.
		''' </summary>
		<DataField("adjuster_claimfirm_number")> _
		<DataMember(Name:="AdjusterClaimFirmNum", EmitDefaultValue:=False)> _
		Protected m_AdjusterClaimFirmNum As String

		''' <summary>
		''' This string has no initializer and none of the three hooks touches it. A new object
		''' holds Nothing here, which is left out, but String.Empty or "  " counts as a non-default
		''' value and is written as it is, unlike AlternateClaimNum.
		''' </summary>
		<DataField("adjuster_claimoffice_number")> _
		<DataMember(Name:="AdjusterClaimOfficeNumber", EmitDefaultValue:=False)> _
		Protected m_AdjusterClaimOfficeNumber As String

		''' <summary>
		''' The String.Empty initializer runs only for objects built with New. The serializer skips
		''' field initializers, and the hooks below turn a blank value into Nothing, so this field
		''' can be Nothing after a send or a receive.
		''' </summary>
		<DataField("alternate_claim_number")> _
		<DataMember(Name:="AlternateClaimNum", EmitDefaultValue:=False)> _
		Protected m_AlternateClaimNum As String = String.Empty

		''' <summary>
		''' A type id of 0 is omitted, so a receiver reads 0 both when no characteristic was chosen
		''' and when the element was missing; a value such as 3 is written and read back as 3.
		''' </summary>
		<DataField("floodcharacteristictype_id")> _
		<DataMember(Name:="FloodCharacteristicTypeId", EmitDefaultValue:=False)> _
		Protected m_FloodCharacteristicTypeId As Integer

		''' <summary>
		''' The wire name leaves out the "type" that the column name carries. The two names are tied
		''' only through these attributes.
		''' </summary>
		<DataField("durationuninhabitabletype_id")> _
		<DataMember(Name:="DurationUninhabitableId", EmitDefaultValue:=False)> _
		Protected m_DurationUninhabitableId As Integer

		''' <summary>
		''' This is a plain Integer with no Type suffix, so 0 here is a real count and still drops
		''' out of the payload. A receiver reads it back as 0, so the value survives, but the
		''' element is absent.
		''' </summary>
		<DataField("duration_of_water_in_building")> _
		<DataMember(Name:="DurationOfWaterInBuilding", EmitDefaultValue:=False)> _
		Protected m_DurationOfWaterInBuilding As Integer

		''' <summary>
		''' False is never written, so a receiver cannot tell "not requested" apart from "not
		''' supplied". The same holds for SubstantiallyImproved.
		''' </summary>
		<DataField("expert_requested")> _
		<DataMember(Name:="ExpertRequested", EmitDefaultValue:=False)> _
		Protected m_ExpertRequested As Boolean

		''' <summary>
		''' The cause-of-loss id and the factor id below are separate columns and separate wire
		''' members. Nothing in this class requires one to be set when the other is, and either may
		''' be 0 and so omitted on its own.
		''' </summary>
		<DataField("floodcauseoflosstype_id")> _
		<DataMember(Name:="FloodCauseOfLossTypeId", EmitDefaultValue:=False)> _
		Protected m_FloodCauseOfLossTypeId As Integer

		<DataField("floodcauseoflossfactortype_id")> _
		<DataMember(Name:="FloodCauseOfLossFactorTypeId", EmitDefaultValue:=False)> _
		Protected m_FloodCauseOfLossFactorTypeId As Integer

		''' <summary>
		''' An amount of 0D is left out of the payload and read back as 0D. Nothing is lost, but the
		''' field only appears on the wire when it is nonzero.
		''' </summary>
		<DataField("damage_excluded_building_acv")> _
		<DataMember(Name:="DamageExcludedBuildingACV", EmitDefaultValue:=False)> _
		Protected m_DamageExcludedBuildingACV As Decimal

		''' <summary>
		''' The contents amount behaves like the building amount above it: 0D is omitted and read
		''' back as 0D. A negative amount is not default, so it is written, and nothing in this
		''' class checks the sign.
		''' </summary>
		<DataField("damage_excluded_contents_acv")> _
		<DataMember(Name:="DamageExcludedContentsACV", EmitDefaultValue:=False)> _
		Protected m_DamageExcludedContentsACV As Decimal

		<DataField("items_excluded_building_acv")> _
		<DataMember(Name:="ItemsExcludedBuildingACV", EmitDefaultValue:=False)> _
		Protected m_ItemsExcludedBuildingACV As Decimal

		''' <summary>
		''' The four excluded ACV amounts are independent fields. No total is kept in this class, so
		''' any sum across them must be worked out by the caller.
		''' </summary>
		<DataField("items_excluded_contents_acv")> _
		<DataMember(Name:="ItemsExcludedContentsACV", EmitDefaultValue:=False)> _
		Protected m_ItemsExcludedContentsACV As Decimal

		''' <summary>
		''' Each InsDateTime member has IsEmpty checked and SetToNothing applied in all three hooks
		''' below. A date member added here needs the same lines in each hook.
		''' </summary>
		<DataField("final_report_date")> _
		<DataMember(Name:="FinalReportDate", EmitDefaultValue:=False)> _
		Protected m_FinalReportDate As InsDateTime

		''' <summary>
		''' This is one of ten InsDateTime members that every hook checks with IsEmpty and, when it
		''' reports true, passes to SetToNothing. The ten are listed in the same order in all three
		''' hooks.
		''' </summary>
		<DataField("proof_of_loss_date")> _
		<DataMember(Name:="ProofOfLossDate", EmitDefaultValue:=False)> _
		Protected m_ProofOfLossDate As InsDateTime

		<DataField("preliminary_report_date")> _
		<DataMember(Name:="PreliminaryReportDate", EmitDefaultValue:=False)> _
		Protected m_PreliminaryReportDate As InsDateTime

		<DataField("waiver_receipt_date")> _
		<DataMember(Name:="WaiverReceiptDate", EmitDefaultValue:=False)> _
		Protected m_WaiverReceiptDate As InsDateTime

		<DataField("expert_report_date")> _
		<DataMember(Name:="ExpertReportDate", EmitDefaultValue:=False)> _
		Protected m_ExpertReportDate As InsDateTime

		''' <summary>
		''' Requested and received status report dates are two separate members, and the class does
		''' not check that one comes after the other. Each is checked and cleared by the hooks on
		''' its own.
		''' </summary>
		<DataField("status_report_requested_date")> _
		<DataMember(Name:="StatusReportRequestedDate", EmitDefaultValue:=False)> _
		Protected m_StatusReportRequestedDate As InsDateTime

		<DataField("status_report_received_date")> _
		<DataMember(Name:="StatusReportReceivedDate", EmitDefaultValue:=False)> _
		Protected m_StatusReportReceivedDate As InsDateTime

		''' <summary>
		''' A measured depth of exactly 0 is left out of the payload just like a missing reading.
		''' Both read back as 0D.
		''' </summary>
		<DataField("water_depth_main")> _
		<DataMember(Name:="WaterDepthMain", EmitDefaultValue:=False)> _
		Protected m_WaterDepthMain As Decimal

		''' <summary>
		''' The interior and exterior depths of the main building are stored beside WaterDepthMain,
		''' and no field is worked out from the others. Setting 12.5D here leaves WaterDepthMain
		''' unchanged.
		''' </summary>
		<DataField("water_depth_main_interior")> _
		<DataMember(Name:="WaterDepthMainInterior", EmitDefaultValue:=False)> _
		Protected m_WaterDepthMainInterior As Decimal

		<DataField("water_depth_main_exterior")> _
		<DataMember(Name:="WaterDepthMainExterior", EmitDefaultValue:=False)> _
		Protected m_WaterDepthMainExterior As Decimal

		''' <summary>
		''' Appurtenant depths follow the same zero rule as the main ones. Interior 0D and exterior
		''' 4D send only the exterior element, and the receiver reads the interior depth as 0D.
		''' </summary>
		<DataField("water_depth_appurtenant_interior")> _
		<DataMember(Name:="WaterDepthAppurtenantInterior", EmitDefaultValue:=False)> _
		Protected m_WaterDepthAppurtenantInterior As Decimal

		<DataField("water_depth_appurtenant_exterior")> _
		<DataMember(Name:="WaterDepthAppurtenantExterior", EmitDefaultValue:=False)> _
		Protected m_WaterDepthAppurtenantExterior As Decimal

		''' <summary>
		''' Cleared to Nothing by the hooks when blank, the same as AlternateClaimNum and
		''' FoundationType.
		''' </summary>
		<DataField("exterior_wall_type")> _
		<DataMember(Name:="ExteriorWallType", EmitDefaultValue:=False)> _
		Protected m_ExteriorWallType As String = String.Empty

		''' <summary>
		''' This string starts as String.Empty but is not in any hook, so it does not follow
		''' ExteriorWallType. An empty or blank treatment is written as it is, and after a receive
		''' in which it was absent the field holds Nothing, not String.Empty.
		''' </summary>
		<DataField("exterior_wall_treatment")> _
		<DataMember(Name:="ExteriorWallTreatment", EmitDefaultValue:=False)> _
		Protected m_ExteriorWallTreatment As String = String.Empty

		''' <summary>
		''' The alteration date is the tenth date the hooks check. It is listed last in each hook's
		''' date block, just before the string checks.
		''' </summary>
		<DataField("alteration_date")> _
		<DataMember(Name:="AlterationDate", EmitDefaultValue:=False)> _
		Protected m_AlterationDate As InsDateTime

		<DataField("substantially_improved")> _
		<DataMember(Name:="SubstantiallyImproved", EmitDefaultValue:=False)> _
		Protected m_SubstantiallyImproved As Boolean

		''' <summary>
		''' The ICC amounts from here down are Decimals under the same rule: 0D is not sent, so a
		''' prior damage of zero and one never entered look the same on the wire.
		''' </summary>
		<DataField("icc_prior_damage")> _
		<DataMember(Name:="ICCPriorDamage", EmitDefaultValue:=False)> _
		Protected m_ICCPriorDamage As Decimal

		<DataField("icc_actual_expense")> _
		<DataMember(Name:="ICCActualExpense", EmitDefaultValue:=False)> _
		Protected m_ICCActualExpense As Decimal

		''' <summary>
		''' The ICC type ids below are separate Integer members. A 0 in any one of them is omitted
		''' without affecting the others, and this class does not check them against each other.
		''' </summary>
		<DataField("iccmitigationtype_id")> _
		<DataMember(Name:="ICCMitigationTypeId", EmitDefaultValue:=False)> _
		Protected m_ICCMitigationTypeId As Integer

		''' <summary>
		''' The current and prior property values are stored as given. Nothing here compares them or
		''' works out a ratio from them, so a prior value of 0D is simply omitted.
		''' </summary>
		<DataField("icc_current_property_value")> _
		<DataMember(Name:="ICCCurrentPropertyValue", EmitDefaultValue:=False)> _
		Protected m_ICCCurrentPropertyValue As Decimal

		<DataField("icc_prior_property_value")> _
		<DataMember(Name:="ICCPriorPropertyValue", EmitDefaultValue:=False)> _
		Protected m_ICCPriorPropertyValue As Decimal

		<DataField("iccclaimtype_id")> _
		<DataMember(Name:="ICCClaimTypeId", EmitDefaultValue:=False)> _
		Protected m_ICCClaimTypeId As Integer

		<DataField("iccclosedwithoutpayreasontype_id")> _
		<DataMember(Name:="ICCClosedWithoutPayReasonTypeId", EmitDefaultValue:=False)> _
		Protected m_ICCClosedWithoutPayReasonTypeId As Integer

		<DataField("iccfinalpaymentindicatortype_id")> _
		<DataMember(Name:="ICCFinalPaymentIndicatorTypeId", EmitDefaultValue:=False)> _
		Protected m_ICCFinalPaymentIndicatorTypeId As Integer

		''' <summary>
		''' FoundationType is the third and last string that the hooks turn into Nothing when it is
		''' Nothing, empty or whitespace only.
		''' </summary>
		<DataField("foundation_type")> _
		<DataMember(Name:="FoundationType", EmitDefaultValue:=False)> _
		Protected m_FoundationType As String = String.Empty

		''' <summary>
		''' The final revision dates are the first two dates checked in every hook, ahead of
		''' FinalReportDate. The order has no effect, because each check reads and clears only its
		''' own field.
		''' </summary>
		<DataField("final_revisions_requested_date")> _
		<DataMember(Name:="FinalRevisionsRequestedDate", EmitDefaultValue:=False)> _
		Protected m_FinalRevisionsRequestedDate As InsDateTime

		<DataField("final_revisions_received_date")> _
		<DataMember(Name:="FinalRevisionsReceivedDate", EmitDefaultValue:=False)> _
		Protected m_FinalRevisionsReceivedDate As InsDateTime

		''' <summary>
		''' Each setter passes its field and the property name as a string literal to SetFieldValue.
		''' Renaming a property does not update that literal.
		''' </summary>
		Public Property ClaimControlId() As Integer
			Get
				' The getter returns the field with no conversion. A string property may therefore
				' return Nothing, String.Empty or whitespace, depending on whether the object was
				' built with New, set by a caller or passed through a hook.
				Return (m_ClaimControlId)
			End Get
			Set(ByVal Value As Integer)
				' The setter does not assign the field itself. Any change to m_ClaimControlId
				' happens inside SetFieldValue, so whatever that base method does with the value
				' and the trailing True decides what the getter returns next.
				MyBase.SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
			End Set
		End Property

		Public Property XactwareAppraisalEstimateId() As Integer
			Get
				Return (m_XactwareAppraisalEstimateId)
			End Get
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(m_XactwareAppraisalEstimateId, Value, "XactwareAppraisalEstimateId", True)
			End Set
		End Property

		Public Property AdjusterClaimFirmNum() As String
			Get
				Return (m_AdjusterClaimFirmNum)
			End Get
			Set(ByVal Value As String)
				' The value is passed on unchanged. A caller can store "  " here, and because no
				' hook covers this member that whitespace is also what gets written.
				MyBase.SetFieldValue(m_AdjusterClaimFirmNum, Value, "AdjusterClaimFirmNum", True)
			End Set
		End Property

		Public Property AdjusterClaimOfficeNumber() As String
			Get
				Return (m_AdjusterClaimOfficeNumber)
			End Get
			Set(ByVal Value As String)
				MyBase.SetFieldValue(m_AdjusterClaimOfficeNumber, Value, "AdjusterClaimOfficeNumber", True)
			End Set
		End Property

		Public Property AlternateClaimNum() As String
			Get
				Return (m_AlternateClaimNum)
			End Get
			Set(ByVal Value As String)
				' A blank value stored here through the setter stays in memory until a hook runs.
				' Only OnSerializingMethod, OnSerializedMethod or OnDeserializedMethod turns it
				' into Nothing.
				MyBase.SetFieldValue(m_AlternateClaimNum, Value, "AlternateClaimNum", True)
			End Set
		End Property

		Public Property FloodCharacteristicTypeId() As Integer
			Get
				Return (m_FloodCharacteristicTypeId)
			End Get
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(m_FloodCharacteristicTypeId, Value, "FloodCharacteristicTypeId", True)
			End Set
		End Property

		Public Property DurationUninhabitableId() As Integer
			Get
				Return (m_DurationUninhabitableId)
			End Get
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(m_DurationUninhabitableId, Value, "DurationUninhabitableId", True)
			End Set
		End Property

		Public Property DurationOfWaterInBuilding() As Integer
			Get
				Return (m_DurationOfWaterInBuilding)
			End Get
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(m_DurationOfWaterInBuilding, Value, "DurationOfWaterInBuilding", True)
			End Set
		End Property

		Public Property ExpertRequested() As Boolean
			Get
				Return m_ExpertRequested
			End Get
			Set(ByVal Value As Boolean)
				' False and True both go through SetFieldValue like any other value. The loss of
				' False on the wire comes only from the DataMember setting on m_ExpertRequested,
				' not from this setter.
				MyBase.SetFieldValue(m_ExpertRequested, Value, "ExpertRequested", True)
			End Set
		End Property

		Public Property FloodCauseOfLossTypeId() As Integer
			Get
				Return m_FloodCauseOfLossTypeId
			End Get
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(m_FloodCauseOfLossTypeId, Value, "FloodCauseOfLossTypeId", True)
			End Set
		End Property

		Public Property FloodCauseOfLossFactorTypeId() As Integer
			Get
				Return m_FloodCauseOfLossFactorTypeId
			End Get
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(m_FloodCauseOfLossFactorTypeId, Value, "FloodCauseOfLossFactorTypeId", True)
			End Set
		End Property

		Public Property DamageExcludedBuildingACV() As Decimal
			Get
				Return m_DamageExcludedBuildingACV
			End Get
			Set(ByVal Value As Decimal)
				' Amounts are passed through at full Decimal precision. The setter does no
				' rounding, so 1234.567D is stored and sent as given.
				MyBase.SetFieldValue(m_DamageExcludedBuildingACV, Value, "DamageExcludedBuildingACV", True)
			End Set
		End Property

		Public Property DamageExcludedContentsACV() As Decimal
			Get
				Return m_DamageExcludedContentsACV
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_DamageExcludedContentsACV, Value, "DamageExcludedContentsACV", True)
			End Set
		End Property

		Public Property ItemsExcludedBuildingACV() As Decimal
			Get
				Return m_ItemsExcludedBuildingACV
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_ItemsExcludedBuildingACV, Value, "ItemsExcludedBuildingACV", True)
			End Set
		End Property

		Public Property ItemsExcludedContentsACV() As Decimal
			Get
				Return m_ItemsExcludedContentsACV
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_ItemsExcludedContentsACV, Value, "ItemsExcludedContentsACV", True)
			End Set
		End Property

		Public Property FinalReportDate() As InsDateTime
			Get
				Return m_FinalReportDate
			End Get
			Set(ByVal Value As InsDateTime)
				' The setter passes the caller's InsDateTime on as it is. Whether it counts as
				' empty is decided only later, when a hook calls IsEmpty on the stored field.
				MyBase.SetFieldValue(m_FinalReportDate, Value, "FinalReportDate", True)
			End Set
		End Property

		Public Property ProofOfLossDate() As InsDateTime
			Get
				Return m_ProofOfLossDate
			End Get
			Set(ByVal Value As InsDateTime)
				MyBase.SetFieldValue(m_ProofOfLossDate, Value, "ProofOfLossDate", True)
			End Set
		End Property

		Public Property PreliminaryReportDate() As InsDateTime
			Get
				Return m_PreliminaryReportDate
			End Get
			Set(ByVal Value As InsDateTime)
				MyBase.SetFieldValue(m_PreliminaryReportDate, Value, "PreliminaryReportDate", True)
			End Set
		End Property

		Public Property WaiverReceiptDate() As InsDateTime
			Get
				Return m_WaiverReceiptDate
			End Get
			Set(ByVal Value As InsDateTime)
				MyBase.SetFieldValue(m_WaiverReceiptDate, Value, "WaiverReceiptDate", True)
			End Set
		End Property

		Public Property ExpertReportDate() As InsDateTime
			Get
				Return m_ExpertReportDate
			End Get
			Set(ByVal Value As InsDateTime)
				MyBase.SetFieldValue(m_ExpertReportDate, Value, "ExpertReportDate", True)
			End Set
		End Property

		Public Property StatusReportRequestedDate() As InsDateTime
			Get
				Return m_StatusReportRequestedDate
			End Get
			Set(ByVal Value As InsDateTime)
				MyBase.SetFieldValue(m_StatusReportRequestedDate, Value, "StatusReportRequestedDate", True)
			End Set
		End Property

		Public Property StatusReportReceivedDate() As InsDateTime
			Get
				Return m_StatusReportReceivedDate
			End Get
			Set(ByVal Value As InsDateTime)
				MyBase.SetFieldValue(m_StatusReportReceivedDate, Value, "StatusReportReceivedDate", True)
			End Set
		End Property

		Public Property WaterDepthMain() As Decimal
			Get
				Return m_WaterDepthMain
			End Get
			Set(ByVal Value As Decimal)
				' Depths are stored as given with no range check here, so a negative depth reaches
				' the field and, being nonzero, is written.
				MyBase.SetFieldValue(m_WaterDepthMain, Value, "WaterDepthMain", True)
			End Set
		End Property

		Public Property WaterDepthMainInterior() As Decimal
			Get
				Return m_WaterDepthMainInterior
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_WaterDepthMainInterior, Value, "WaterDepthMainInterior", True)
			End Set
		End Property

		Public Property WaterDepthMainExterior() As Decimal
			Get
				Return m_WaterDepthMainExterior
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_WaterDepthMainExterior, Value, "WaterDepthMainExterior", True)
			End Set
		End Property

		Public Property WaterDepthAppurtenantInterior() As Decimal
			Get
				Return m_WaterDepthAppurtenantInterior
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_WaterDepthAppurtenantInterior, Value, "WaterDepthAppurtenantInterior", True)
			End Set
		End Property

		Public Property WaterDepthAppurtenantExterior() As Decimal
			Get
				Return m_WaterDepthAppurtenantExterior
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_WaterDepthAppurtenantExterior, Value, "WaterDepthAppurtenantExterior", True)
			End Set
		End Property

		Public Property ExteriorWallType() As String
			Get
				Return m_ExteriorWallType
			End Get
			Set(ByVal Value As String)
				' The setter accepts a blank wall type. That value is cleared to Nothing only when
				' the object is next serialized or after it is deserialized.
				MyBase.SetFieldValue(m_ExteriorWallType, Value, "ExteriorWallType", True)
			End Set
		End Property

		Public Property ExteriorWallTreatment() As String
			Get
				Return m_ExteriorWallTreatment
			End Get
			Set(ByVal Value As String)
				' This setter's value is never cleared by a hook, so String.Empty set here is sent
				' as an empty element, not left out.
				MyBase.SetFieldValue(m_ExteriorWallTreatment, Value, "ExteriorWallTreatment", True)
			End Set
		End Property

		Public Property AlterationDate() As InsDateTime
			Get
				Return m_AlterationDate
			End Get
			Set(ByVal Value As InsDateTime)
				MyBase.SetFieldValue(m_AlterationDate, Value, "AlterationDate", True)
			End Set
		End Property

		Public Property SubstantiallyImproved() As Boolean
			Get
				Return m_SubstantiallyImproved
			End Get
			Set(ByVal Value As Boolean)
				MyBase.SetFieldValue(m_SubstantiallyImproved, Value, "SubstantiallyImproved", True)
			End Set
		End Property

		Public Property ICCPriorDamage() As Decimal
			Get
				Return m_ICCPriorDamage
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_ICCPriorDamage, Value, "ICCPriorDamage", True)
			End Set
		End Property

		Public Property ICCActualExpense() As Decimal
			Get
				Return m_ICCActualExpense
			End Get
			Set(ByVal Value As Decimal)
				MyBase.SetFieldValue(m_ICCActualExpense, Value, "ICCActualExpense", True)
			End Set
		End Property

		Public Property ICCMitigationTypeId() As Integer
			Get
				Return m_ICCMitigationTypeId
			End Get
			Set(ByVal Value As Integer)
				MyBase.SetFieldValue(m_ICCMitigationTypeId, Value, "ICCMitigationTypeId", True)
			End Set
		End Property

		Public Property ICCCurrentPropertyValue() As Decimal
			Get
				Return m_ICCCurrentPropertyValue
			End Get
			Set(value As Decimal)
				' From here on the setters name their parameter value rather than Value. Visual
				' Basic ignores case in names, so the two forms behave the same.
				MyBase.SetFieldValue(m_ICCCurrentPropertyValue, value, "ICCCurrentPropertyValue", True)
			End Set
		End Property

		Public Property ICCPriorPropertyValue() As Decimal
			Get
				Return m_ICCPriorPropertyValue
			End Get
			Set(value As Decimal)
				MyBase.SetFieldValue(m_ICCPriorPropertyValue, value, "ICCPriorPropertyValue", True)
			End Set
		End Property

		Public Property ICCClaimTypeId() As Integer
			Get
				Return m_ICCClaimTypeId
			End Get
			Set(value As Integer)
				MyBase.SetFieldValue(m_ICCClaimTypeId, value, "ICCClaimTypeId", True)
			End Set
		End Property

		Public Property ICCClosedWithoutPayReasonTypeId() As Integer
			Get
				Return m_ICCClosedWithoutPayReasonTypeId
			End Get
			Set(value As Integer)
				MyBase.SetFieldValue(m_ICCClosedWithoutPayReasonTypeId, value, "ICCClosedWithoutPayReasonTypeId", True)
			End Set
		End Property

		Public Property ICCFinalPaymentIndicatorTypeId() As Integer
			Get
				Return m_ICCFinalPaymentIndicatorTypeId
			End Get
			Set(value As Integer)
				MyBase.SetFieldValue(m_ICCFinalPaymentIndicatorTypeId, value, "ICCFinalPaymentIndicatorTypeId", True)
			End Set
		End Property

		Public Property FoundationType() As String
			Get
				Return m_FoundationType
			End Get
			Set(value As String)
				' A blank foundation type set here reads back as blank until a hook runs, and
				' reads back as Nothing afterward.
				MyBase.SetFieldValue(m_FoundationType, value, "FoundationType", True)
			End Set
		End Property

		Public Property FinalRevisionsRequestedDate() As InsDateTime
			Get
				Return m_FinalRevisionsRequestedDate
			End Get
			Set(value As InsDateTime)
				' Like the other date setters, this one passes the value and the literal
				' "FinalRevisionsRequestedDate" to SetFieldValue, and the hooks later check
				' whatever instance ends up stored.
				MyBase.SetFieldValue(m_FinalRevisionsRequestedDate, value, "FinalRevisionsRequestedDate", True)
			End Set
		End Property

		Public Property FinalRevisionsReceivedDate() As InsDateTime
			Get
				Return m_FinalRevisionsReceivedDate
			End Get
			Set(value As InsDateTime)
				MyBase.SetFieldValue(m_FinalRevisionsReceivedDate, value, "FinalRevisionsReceivedDate", True)
			End Set
		End Property

		''' <summary>
		''' This runs before any member is written, so whatever it clears here is what keeps blank
		''' values out of the payload. The serializer only accepts a Sub taking a StreamingContext
		''' for this callback.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' Each check reads and clears only its own field, so the ten date blocks can run in
			' any order with the same result. The dates are handled before the strings, but
			' neither group reads the other.
			If m_FinalRevisionsRequestedDate.IsEmpty() Then
				m_FinalRevisionsRequestedDate.SetToNothing()
			End If

			If m_FinalRevisionsReceivedDate.IsEmpty() Then
				m_FinalRevisionsReceivedDate.SetToNothing()
			End If
			' FinalReportDate follows the two final revision dates, and the hook handles it the
			' same way as the other nine dates.
			If m_FinalReportDate.IsEmpty() Then
				m_FinalReportDate.SetToNothing()
			End If

			If m_ProofOfLossDate.IsEmpty() Then
				m_ProofOfLossDate.SetToNothing()
			End If

			If m_PreliminaryReportDate.IsEmpty() Then
				m_PreliminaryReportDate.SetToNothing()
			End If

			' After SetToNothing the field is meant to drop out of the payload through
			' EmitDefaultValue. That depends on what SetToNothing leaves in the field, which
			' InsDateTime decides.
			If m_WaiverReceiptDate.IsEmpty() Then
				m_WaiverReceiptDate.SetToNothing()
			End If

			If m_ExpertReportDate.IsEmpty() Then
				m_ExpertReportDate.SetToNothing()
			End If

			If m_StatusReportRequestedDate.IsEmpty() Then
				m_StatusReportRequestedDate.SetToNothing()
			End If

			If m_StatusReportReceivedDate.IsEmpty() Then
				m_StatusReportReceivedDate.SetToNothing()
			End If

			' AlterationDate closes the date block. Any new date member has to be added here and
			' in the other two hooks.
			If m_AlterationDate.IsEmpty() Then
				m_AlterationDate.SetToNothing()
			End If

			' A whitespace-only value is dropped, not trimmed. With "  " the AlternateClaimNum
			' element is omitted, while "A1 " is sent as it is.
			If String.IsNullOrWhiteSpace(m_AlternateClaimNum) Then
				m_AlternateClaimNum = Nothing
			End If

			' ExteriorWallType gets the same whitespace rule as AlternateClaimNum: Nothing, "" and
			' a tab become Nothing, while "Brick " is sent unchanged.
			If String.IsNullOrWhiteSpace(m_ExteriorWallType) Then
				m_ExteriorWallType = Nothing
			End If

			' FoundationType is the last string cleared before writing. The payload therefore
			' never carries a blank element for any of these three members.
			If String.IsNullOrWhiteSpace(m_FoundationType) Then
				m_FoundationType = Nothing
			End If
		End Sub

		''' <summary>
		''' This runs after the payload is written, so it affects only the in-memory object. The
		''' strings cleared before writing stay Nothing here, so a caller that set String.Empty
		''' reads Nothing after a send.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			' This hook runs on the object that was just written. Its checks match
			' OnSerializingMethod, so the in-memory state after a send fits the one-way clearing
			' described for that hook.
			If m_FinalRevisionsRequestedDate.IsEmpty() Then
				m_FinalRevisionsRequestedDate.SetToNothing()
			End If

			If m_FinalRevisionsReceivedDate.IsEmpty() Then
				m_FinalRevisionsReceivedDate.SetToNothing()
			End If
			If m_FinalReportDate.IsEmpty() Then
				m_FinalReportDate.SetToNothing()
			End If

			If m_ProofOfLossDate.IsEmpty() Then
				m_ProofOfLossDate.SetToNothing()
			End If

			' IsEmpty is called here without parentheses. Visual Basic allows this for a method
			' that takes no arguments, so it is the same call as on the other lines.
			If m_PreliminaryReportDate.IsEmpty Then
				m_PreliminaryReportDate.SetToNothing()
			End If

			If m_WaiverReceiptDate.IsEmpty() Then
				m_WaiverReceiptDate.SetToNothing()
			End If

			If m_ExpertReportDate.IsEmpty() Then
				m_ExpertReportDate.SetToNothing()
			End If

			If m_StatusReportRequestedDate.IsEmpty() Then
				m_StatusReportRequestedDate.SetToNothing()
			End If

			If m_StatusReportReceivedDate.IsEmpty() Then
				m_StatusReportReceivedDate.SetToNothing()
			End If

			If m_AlterationDate.IsEmpty() Then
				m_AlterationDate.SetToNothing()
			End If

			' A caller that set AlternateClaimNum to "" before serializing finds Nothing here
			' afterward, and code that compares the property with "" after a send sees False.
			If String.IsNullOrWhiteSpace(m_AlternateClaimNum) Then
				m_AlternateClaimNum = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_ExteriorWallType) Then
				m_ExteriorWallType = Nothing
			End If

			If String.IsNullOrWhiteSpace(m_FoundationType) Then
				m_FoundationType = Nothing
			End If
		End Sub

		''' <summary>
		''' Members missing from the payload keep their type defaults because initializers are
		''' skipped. After this runs, each of the three strings is Nothing whether it came in
		''' absent, empty or blank.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' This hook runs once every member in the payload has been read. A date absent from
			' the payload still goes through IsEmpty and SetToNothing here, like one that arrived
			' empty.
			If m_FinalRevisionsRequestedDate.IsEmpty() Then
				m_FinalRevisionsRequestedDate.SetToNothing()
			End If

			If m_FinalRevisionsReceivedDate.IsEmpty() Then
				m_FinalRevisionsReceivedDate.SetToNothing()
			End If
			If m_FinalReportDate.IsEmpty() Then
				m_FinalReportDate.SetToNothing()
			End If

			If m_ProofOfLossDate.IsEmpty() Then
				m_ProofOfLossDate.SetToNothing()
			End If

			' The received preliminary report date is normalized the same way as the other dates,
			' so a receiver sees one representation of an empty date whatever the sender wrote.
			If m_PreliminaryReportDate.IsEmpty() Then
				m_PreliminaryReportDate.SetToNothing()
			End If

			If m_WaiverReceiptDate.IsEmpty() Then
				m_WaiverReceiptDate.SetToNothing()
			End If

			If m_ExpertReportDate.IsEmpty() Then
				m_ExpertReportDate.SetToNothing()
			End If

			If m_StatusReportRequestedDate.IsEmpty() Then
				m_StatusReportRequestedDate.SetToNothing()
			End If

			If m_StatusReportReceivedDate.IsEmpty() Then
				m_StatusReportReceivedDate.SetToNothing()
			End If

			If m_AlterationDate.IsEmpty() Then
				m_AlterationDate.SetToNothing()
			End If

			' Worked cases after a receive: AlternateClaimNum absent stays Nothing, "" becomes
			' Nothing, "  " becomes Nothing, and "A1 " is kept with its trailing space.
			If String.IsNullOrWhiteSpace(m_AlternateClaimNum) Then
				m_AlternateClaimNum = Nothing
			End If

			' ExteriorWallType ends as Nothing after a receive whenever it was blank.
			' ExteriorWallTreatment is not covered, so an empty treatment that arrived in the
			' payload stays "".
			If String.IsNullOrWhiteSpace(m_ExteriorWallType) Then
				m_ExteriorWallType = Nothing
			End If

			' FoundationType is the last step, and after it the three covered strings are each
			' either Nothing or text that is not all whitespace.
			If String.IsNullOrWhiteSpace(m_FoundationType) Then
				m_FoundationType = Nothing
			End If
		End Sub
	End Class
End Namespace
