' Models the total-loss settlement for a claim vehicle: VehicleTotalLoss stores the amounts,
' retention flags and explanation for one loss and owns two child lists, VehicleTotalLossFee and
' VehicleTotalLossTax, whose rows are keyed by the parent's TotalLossId plus a fee or tax type id.
' The parent's Children property registers both lists by name, converting between List and the
' result of ToInsCollection. Each class carries its own StatusCode and reports IsNew or IsChanged
' in ToString. No settlement is computed here; the values are only held and passed along.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects.Claims

	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleTotalLoss", "claimvehicletotalloss_id", New String() {"claimvehicletotalloss_id"})> _
	<DataFieldMissing("added_date")> _
	<KnownType(GetType(VehicleTotalLossFee))> _
	<KnownType(GetType(VehicleTotalLossTax))> _
	Public Class VehicleTotalLoss

		Inherits InsTableObject


#Region " Data Elements "
		''' <summary>
		''' Starts True for objects built with New; because EmitDefaultValue is False only a True
		''' value is written, and a data-contract deserialized object, which skips field
		''' initializers, reads an absent element as False, matching the value that was omitted.
		''' </summary>
		<DataField("apply_taxes_fees")> _
		<DataMember(Name:="ApplyTaxesAndFees", EmitDefaultValue:=False)> _
		Protected m_ApplyTaxesAndFees As Boolean = True

		''' <summary>
		''' CompanyRetained and OwnerRetained are independent flags; no code in this class ties one
		''' to the other.
		''' </summary>
		<DataField("company_retained")> _
		<DataMember(Name:="CompanyRetained", EmitDefaultValue:=False)> _
		Protected m_CompanyRetained As Boolean

		<DataField("deductible_amount")> _
		<DataMember(Name:="DeductibleAmount", EmitDefaultValue:=False)> _
		Protected m_DeductibleAmount As Decimal

		''' <summary>
		''' NonSerialized and not a DataMember, so the registry is not carried through either
		''' serializer and is rebuilt lazily by Children when next read.
		''' </summary>
		<NonSerialized()> _
		Private m_Children As Children(Of VehicleTotalLoss)

		<DataField("evaluation_value")> _
		<DataMember(Name:="EvaluationValue", EmitDefaultValue:=False)> _
		Protected m_EvaluationValue As Decimal

		''' <summary>
		''' Fees and Taxes have no DataField, so they are not columns of ClaimVehicleTotalLoss; they
		''' travel through data contracts and are reached through the Children registry.
		''' </summary>
		<DataMember(Name:="Fees", EmitDefaultValue:=False)> _
		Protected m_Fees As List(Of VehicleTotalLossFee)

		<DataField("final_settlement_explanation")> _
		<DataMember(Name:="FinalSettlementExplanation", EmitDefaultValue:=False)> _
		Protected m_FinalSettlementExplanation As String

		<DataField("other_adjustment_amount")> _
		<DataMember(Name:="OtherAdjustmentAmount", EmitDefaultValue:=False)> _
		Protected m_OtherAdjustmentAmount As Decimal

		<DataField("claimvehicleotheradjustmenttype_id")> _
		<DataMember(Name:="OtherAdjustmentTypeId", EmitDefaultValue:=False)> _
		Protected m_OtherAdjustmentTypeId As Int32

		<DataField("other_deduction")> _
		<DataMember(Name:="OtherDeductionAmount", EmitDefaultValue:=False)> _
		Protected m_OtherDeductionAmount As Decimal

		<DataField("owner_retained")> _
		<DataMember(Name:="OwnerRetained", EmitDefaultValue:=False)> _
		Protected m_OwnerRetained As Boolean

		<DataField("retained_amount")> _
		<DataMember(Name:="RetainedAmount", EmitDefaultValue:=False)> _
		Protected m_RetainedAmount As Decimal

		''' <summary>
		''' Typed as the StatusCode enum from Diamond.Common.Enums and bound to statuscode_id; the
		''' fee and tax children each carry their own status the same way.
		''' </summary>
		<DataField("statuscode_id", True)> _
		<DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
		Protected m_StatusCodeId As StatusCode

		<DataMember(Name:="Taxes", EmitDefaultValue:=False)> _
		Protected m_Taxes As List(Of VehicleTotalLossTax)

		<DataField("claimvehicletotalloss_id")> _
		<DataMember(Name:="TotalLossId", EmitDefaultValue:=False)> _
		Protected m_TotalLossId As Int32

		<DataField("unrelated_prior_damage")> _
		<DataMember(Name:="UnrelatedPriorDamageAmount", EmitDefaultValue:=False)> _
		Protected m_UnrelatedPriorDamageAmount As Decimal

#End Region

		Public Property ApplyTaxesAndFees() As Boolean
			Get
				Return m_ApplyTaxesAndFees
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_ApplyTaxesAndFees, value, "ApplyTaxesAndFees", True)
			End Set
		End Property

		Public Property CompanyRetained() As Boolean
			Get
				Return m_CompanyRetained
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_CompanyRetained, value, "CompanyRetained", True)
			End Set
		End Property

		Public Property DeductibleAmount() As Decimal
			Get
				Return m_DeductibleAmount
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_DeductibleAmount, value, "DeductibleAmount", True)
			End Set
		End Property

		''' <summary>
		''' Builds the child registry once on first read and caches it in m_Children, passing
		''' MyBase.Children to its constructor before the two lists below are added.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Objects.Children
			Get
				If (m_Children Is Nothing) Then
					m_Children = New Children(Of VehicleTotalLoss)(MyBase.Children)
					' Each registration pairs a getter that hands the current list out as
					' ToInsCollection's result with a setter that turns an incoming collection
					' back into a List and assigns it through the property, so the replacement
					' still goes through SetFieldValue2.
					m_Children.Add("Fees", Function(x) x.Fees.ToInsCollection, Sub(x, y) x.Fees = y.ToList)
					m_Children.Add("Taxes", Function(x) x.Taxes.ToInsCollection, Sub(x, y) x.Taxes = y.ToList)
				End If
				Return m_Children
			End Get
		End Property

		Public Property EvaluationValue() As Decimal
			Get
				Return m_EvaluationValue
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_EvaluationValue, value, "EvaluationValue", True)
			End Set
		End Property

		Public Property Fees() As List(Of VehicleTotalLossFee)
			Get
				Return m_Fees
			End Get
			Set(value As List(Of VehicleTotalLossFee))
				' Setting a new list goes through SetFieldValue2, but items added to or removed
				' from the current list bypass it.
				SetFieldValue2(Of List(Of VehicleTotalLossFee))(m_Fees, value, "Fees", True)
			End Set
		End Property

		Public Property FinalSettlementExplanation() As String
			Get
				Return m_FinalSettlementExplanation
			End Get
			Set(value As String)
				SetFieldValue2(Of String)(m_FinalSettlementExplanation, value, "FinalSettlementExplanation", True)
			End Set
		End Property

		Public Property OtherAdjustmentAmount() As Decimal
			Get
				Return m_OtherAdjustmentAmount
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_OtherAdjustmentAmount, value, "OtherAdjustmentAmount", True)
			End Set
		End Property

		Public Property OtherAdjustmentTypeId() As Integer
			Get
				Return m_OtherAdjustmentTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_OtherAdjustmentTypeId, value, "OtherAdjustmentTypeId", True)
			End Set
		End Property

		Public Property OtherDeductionAmount() As Decimal
			Get
				Return m_OtherDeductionAmount
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_OtherDeductionAmount, value, "OtherDeductionAmount", True)
			End Set
		End Property

		Public Property OwnerRetained() As Boolean
			Get
				Return m_OwnerRetained
			End Get
			Set(value As Boolean)
				SetFieldValue2(Of Boolean)(m_OwnerRetained, value, "OwnerRetained", True)
			End Set
		End Property

		Public Property RetainedAmount() As Decimal
			Get
				Return m_RetainedAmount
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_RetainedAmount, value, "RetainedAmount", True)
			End Set
		End Property

		Public Property StatusCodeId() As StatusCode
			Get
				Return m_StatusCodeId
			End Get
			Set(value As StatusCode)
				SetFieldValue2(Of StatusCode)(m_StatusCodeId, value, "StatusCodeId", True)
			End Set
		End Property

		Public Property Taxes() As List(Of VehicleTotalLossTax)
			Get
				Return m_Taxes
			End Get
			Set(value As List(Of VehicleTotalLossTax))
				SetFieldValue2(Of List(Of VehicleTotalLossTax))(m_Taxes, value, "Taxes", True)
			End Set
		End Property

		Public Property TotalLossId() As Integer
			Get
				Return m_TotalLossId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_TotalLossId, value, "TotalLossId", True)
			End Set
		End Property

		Public Property UnrelatedPriorDamageAmount() As Decimal
			Get
				Return m_UnrelatedPriorDamageAmount
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_UnrelatedPriorDamageAmount, value, "UnrelatedPriorDamageAmount", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' The "Vehicle:" label shows TotalLossId, not a vehicle id; for example id 42 with 2
			' fees and 1 tax starts "Vehicle: 42 Fees: 2 Taxes: 1 StatusCodeId: ", followed by the
			' status and any "(new)" or "(changed)" tag with no space before it.
			Return String.Format("Vehicle: {0} Fees: {1} Taxes: {2} StatusCodeId: {3}{4}", TotalLossId, Fees.SafeCount, Taxes.SafeCount, StatusCodeId, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

	''' <summary>
	''' One fee line on a total loss; its DataTable key columns are claimvehicletotalloss_id and
	''' claimvehiclefeetype_id, so TotalLossId ties it to the parent and FeeTypeId to a FeeType
	''' record.
	''' </summary>
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleTotalLossFees", "", New String() {"claimvehicletotalloss_id", "claimvehiclefeetype_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class VehicleTotalLossFee

		Inherits InsTableObject

#Region " Data Elements "

		''' <summary>
		''' A flat amount, in contrast to the Rate stored on VehicleTotalLossTax; nothing in this
		''' file applies either one to EvaluationValue.
		''' </summary>
		<DataField("amount")> _
		<DataMember(Name:="Amount", EmitDefaultValue:=False)> _
		Protected m_Amount As Decimal

		<DataField("claimvehiclefeetype_id")> _
		<DataMember(Name:="FeeTypeId", EmitDefaultValue:=False)> _
		Protected m_FeeTypeId As Int32

		<DataField("statuscode_id", True)> _
		<DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
		Protected m_StatusCodeId As StatusCode

		<DataField("claimvehicletotalloss_id")> _
		<DataMember(Name:="TotalLossId", EmitDefaultValue:=False)> _
		Protected m_TotalLossId As Int32

#End Region

		Public Property Amount() As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_Amount, value, "Amount", True)
			End Set
		End Property

		Public Property FeeTypeId() As Integer
			Get
				Return m_FeeTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_FeeTypeId, value, "FeeTypeId", True)
			End Set
		End Property

		Public Property StatusCodeId() As StatusCode
			Get
				Return m_StatusCodeId
			End Get
			Set(value As StatusCode)
				SetFieldValue2(Of StatusCode)(m_StatusCodeId, value, "StatusCodeId", True)
			End Set
		End Property

		Public Property TotalLossId() As Integer
			Get
				Return m_TotalLossId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_TotalLossId, value, "TotalLossId", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' Identifies the fee by FeeTypeId and status only, so two fees that differ just in
			' Amount print the same text.
			Return String.Format("FeeTypeId: {0} StatusCodeId: {1}{2}", FeeTypeId, StatusCodeId, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

	''' <summary>
	''' One tax line on a total loss, keyed by claimvehicletotalloss_id and claimvehicletaxtype_id,
	''' with TaxTypeId pointing at a TaxType record.
	''' </summary>
	<Serializable()> _
	<CLSCompliant(True)> _
	<DataContract([Namespace]:="http://www.claimsobjects.example/common/objects/1.0/Claims/")> _
	<DataTable("Connection_Diamond", "ClaimVehicleTotalLossTaxes", "", New String() {"claimvehicletotalloss_id", "claimvehicletaxtype_id"})> _
	<DataFieldMissing("added_date")> _
	Public Class VehicleTotalLossTax

		Inherits InsTableObject

#Region " Data Elements "

		''' <summary>
		''' Stored as a Decimal rate rather than an amount; turning it into money is left to
		''' callers, and this class does not fix whether it is a fraction or a percent.
		''' </summary>
		<DataField("rate")> _
		<DataMember(Name:="Rate", EmitDefaultValue:=False)> _
		Protected m_Rate As Decimal

		<DataField("claimvehicletaxtype_id")> _
		<DataMember(Name:="TaxTypeId", EmitDefaultValue:=False)> _
		Protected m_TaxTypeId As Int32

		<DataField("statuscode_id", True)> _
		<DataMember(Name:="StatusCodeId", EmitDefaultValue:=False)> _
		Protected m_StatusCodeId As StatusCode

		<DataField("claimvehicletotalloss_id")> _
		<DataMember(Name:="TotalLossId", EmitDefaultValue:=False)> _
		Protected m_TotalLossId As Int32

#End Region

		Public Property Rate() As Decimal
			Get
				Return m_Rate
			End Get
			Set(value As Decimal)
				SetFieldValue2(Of Decimal)(m_Rate, value, "Rate", True)
			End Set
		End Property

		Public Property TaxTypeId() As Integer
			Get
				Return m_TaxTypeId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_TaxTypeId, value, "TaxTypeId", True)
			End Set
		End Property

		Public Property StatusCodeId() As StatusCode
			Get
				Return m_StatusCodeId
			End Get
			Set(value As StatusCode)
				SetFieldValue2(Of StatusCode)(m_StatusCodeId, value, "StatusCodeId", True)
			End Set
		End Property

		Public Property TotalLossId() As Integer
			Get
				Return m_TotalLossId
			End Get
			Set(value As Integer)
				SetFieldValue2(Of Integer)(m_TotalLossId, value, "TotalLossId", True)
			End Set
		End Property

		Public Overrides Function ToString() As String
			' Like the fee, prints only TaxTypeId, status and state tag, leaving Rate out.
			Return String.Format("TaxTypeId: {0} StatusCodeId: {1}{2}", TaxTypeId, StatusCodeId, If(IsNew, "(new)", If(IsChanged, "(changed)", Nothing)))
		End Function

	End Class

End Namespace
