' Holds one row of the personal inland marine detail table for a policy image, plus extra values
' that travel with it through data-contract serialization. Fields that carry a DataField attribute
' are bound to the named column, and the DataTable attribute keys each row by policy_id,
' policyimage_num and personalinlandmarine_num. The later fields have only a DataMember attribute,
' so they are serialized but not bound to a column here. Every setter passes a property name
' string to the inherited SetFieldValue, so those strings must stay exactly as spelled. Three
' serialization callbacks set empty strings and dates to Nothing just before writing and back to
' empty afterward and after reading, so empty members are left out of the output yet callers never
' see Nothing.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

	''' <summary>
	''' Names the table and its three key columns. The last key, personalinlandmarine_num, is the
	''' column behind UnitNum, and ParentUnitNumFieldName returns that same name.
	''' </summary>
	<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "PersonalInlandMarine", "", "policy_id", "policyimage_num", "personalinlandmarine_num")>
	Public Class PersonalInlandMarine
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithPackagePartNum
		Implements IPDetObjWithDisplayNum

#Region "Table Field Properties"

			''' <summary>
			''' Backing field for UnitNum. Its column name and serialized name differ from the
			''' property name. ParentUnitNumPropertyName and ParentUnitNumFieldName return these
			''' same two names, so renaming one means renaming the others.
			''' </summary>
			<DataField("personalinlandmarine_num")>
			<DataMember(Name:="PersonalInlandMarineNum", EmitDefaultValue:=False)>
			Protected m_PersonalInlandMarineNum As IdValue

		''' <summary>
		''' The getter creates an IdValue on first read when the field is Nothing, so callers always
		''' get an instance. Reading the property can therefore change state. A value left Nothing
		''' after deserialization is filled here rather than in OnDeserializedMethod. The setter
		''' reports the change under "PersonalInlandMarineNum", not "UnitNum".
		''' </summary>
		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				If m_PersonalInlandMarineNum Is Nothing Then
					m_PersonalInlandMarineNum = New IdValue
				End If
				Return m_PersonalInlandMarineNum
			End Get
			Set(ByVal Value As IdValue)
				SetFieldValue(Of IdValue)(m_PersonalInlandMarineNum, Value, "PersonalInlandMarineNum", True)
			End Set
		End Property

			''' <summary>
			''' Because EmitDefaultValue is False, a package part number of 0 is left out of the
			''' serialized output and reads back as 0. Zero and absent cannot be told apart after a
			''' round trip, and the same holds for every Integer field below.
			''' </summary>
			<DataField("packagepart_num")>
			<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
			Protected m_PackagePartNum As Integer

		Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(Of Integer)(m_PackagePartNum, Value, "PackagePartNum", True)
			End Set
		End Property

			''' <summary>
			''' Stored as a plain Integer id bound to the policytype_id column. An id of 0 is
			''' omitted on serialization, like the other integer ids here.
			''' </summary>
			<DataField("policytype_id")>
			<DataMember(Name:="PolicyTypeId", EmitDefaultValue:=False)>
			Protected m_PolicyTypeId As Integer

		Public Property PolicyTypeId As Integer
			Get
				Return m_PolicyTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(Of Integer)(m_PolicyTypeId, Value, "PolicyTypeId", True)
			End Set
		End Property

			''' <summary>
			''' A False value equals the Boolean default, so EmitDefaultValue:=False drops it from
			''' the output. It reads back as False, and the other flags in this class behave the
			''' same way.
			''' </summary>
			<DataField("prior_carrier")>
			<DataMember(Name:="PriorCarrier", EmitDefaultValue:=False)>
			Protected m_PriorCarrier As Boolean

		Public Property PriorCarrier As Boolean
			Get
				Return m_PriorCarrier
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(Of Boolean)(m_PriorCarrier, Value, "PriorCarrier", True)
			End Set
		End Property

			<DataField("loss_history")>
			<DataMember(Name:="LossHistory", EmitDefaultValue:=False)>
			Protected m_LossHistory As Boolean

		Public Property LossHistory As Boolean
			Get
				Return m_LossHistory
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(Of Boolean)(m_LossHistory, Value, "LossHistory", True)
			End Set
		End Property

			''' <summary>
			''' A count of prior losses, kept separately from the LossHistory flag. Nothing in this
			''' class keeps the two consistent, so a caller can set a count with the flag False.
			''' </summary>
			<DataField("prior_losses")>
			<DataMember(Name:="PriorLosses", EmitDefaultValue:=False)>
			Protected m_PriorLosses As Integer

		Public Property PriorLosses As Integer
			Get
				Return m_PriorLosses
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(Of Integer)(m_PriorLosses, Value, "PriorLosses", True)
			End Set
		End Property

			''' <summary>
			''' Decimal amounts follow the same rule as the integers. An amount of 0 is omitted when
			''' serialized and comes back as 0, the Decimal default.
			''' </summary>
			<DataField("guaranty_fund")>
			<DataMember(Name:="GuarantyFund", EmitDefaultValue:=False)>
			Protected m_GuarantyFund As Decimal

		Public Property GuarantyFund As Decimal
			Get
				Return m_GuarantyFund
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(Of Decimal)(m_GuarantyFund, Value, "GuarantyFund", True)
			End Set
		End Property

			<DataField("inspection_fee_amount")>
			<DataMember(Name:="InspectionFeeAmount", EmitDefaultValue:=False)>
			Protected m_InspectionFeeAmount As Decimal

		Public Property InspectionFeeAmount As Decimal
			Get
				Return m_InspectionFeeAmount
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(Of Decimal)(m_InspectionFeeAmount, Value, "InspectionFeeAmount", True)
			End Set
		End Property

			<DataField("rewrite_fee_amount")>
			<DataMember(Name:="RewriteFeeAmount", EmitDefaultValue:=False)>
			Protected m_RewriteFeeAmount As Decimal

		Public Property RewriteFeeAmount As Decimal
			Get
				Return m_RewriteFeeAmount
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(Of Decimal)(m_RewriteFeeAmount, Value, "RewriteFeeAmount", True)
			End Set
		End Property

			''' <summary>
			''' Each fee has an amount field and a separate type id field. The two are set
			''' independently, and nothing here derives one from the other.
			''' </summary>
			<DataField("inspectionfeetype_id")>
			<DataMember(Name:="InspectionFeeTypeId", EmitDefaultValue:=False)>
			Protected m_InspectionFeeTypeId As Integer

		Public Property InspectionFeeTypeId As Integer
			Get
				Return m_InspectionFeeTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(Of Integer)(m_InspectionFeeTypeId, Value, "InspectionFeeTypeId", True)
			End Set
		End Property

			<DataField("rewritefeetype_id")>
			<DataMember(Name:="RewriteFeeTypeId", EmitDefaultValue:=False)>
			Protected m_RewriteFeeTypeId As Integer

		Public Property RewriteFeeTypeId As Integer
			Get
				Return m_RewriteFeeTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(Of Integer)(m_RewriteFeeTypeId, Value, "RewriteFeeTypeId", True)
			End Set
		End Property

			<DataField("reinstatementfeetype_id")>
			<DataMember(Name:="ReinstatementFeeTypeId", EmitDefaultValue:=False)>
			Protected m_ReinstatementFeeTypeId As Integer

		Public Property ReinstatementFeeTypeId As Integer
			Get
				Return m_ReinstatementFeeTypeId
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(Of Integer)(m_ReinstatementFeeTypeId, Value, "ReinstatementFeeTypeId", True)
			End Set
		End Property

			<DataField("package_credit")>
			<DataMember(Name:="PackageCredit", EmitDefaultValue:=False)>
			Protected m_PackageCredit As Boolean

		Public Property PackageCredit As Boolean
			Get
				Return m_PackageCredit
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(Of Boolean)(m_PackageCredit, Value, "PackageCredit", True)
			End Set
		End Property

			''' <summary>
			''' Bound to the figa column but serialized under the longer member name. The table
			''' binding uses the column name, while serialized data uses the member name.
			''' </summary>
			<DataField("figa")>
			<DataMember(Name:="FloridaInsuranceGuarantyAssociation", EmitDefaultValue:=False)>
			Protected m_FloridaInsuranceGuarantyAssociation As Boolean

		Public Property FloridaInsuranceGuarantyAssociation As Boolean
			Get
				Return m_FloridaInsuranceGuarantyAssociation
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(Of Boolean)(m_FloridaInsuranceGuarantyAssociation, Value, "FloridaInsuranceGuarantyAssociation", True)
			End Set
		End Property

			''' <summary>
			''' A separate column and flag from the one above. Setting one does not change the
			''' other.
			''' </summary>
			<DataField("figa_six")>
			<DataMember(Name:="FloridaInsuranceGuarantyAssociationSix", EmitDefaultValue:=False)>
			Protected m_FloridaInsuranceGuarantyAssociationSix As Boolean

		Public Property FloridaInsuranceGuarantyAssociationSix As Boolean
			Get
				Return m_FloridaInsuranceGuarantyAssociationSix
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(Of Boolean)(m_FloridaInsuranceGuarantyAssociationSix, Value, "FloridaInsuranceGuarantyAssociationSix", True)
			End Set
		End Property

			''' <summary>
			''' The full-term, written and change-written premiums are three independent stored
			''' amounts. No calculation among them happens in this class.
			''' </summary>
			<DataField("premium_fullterm")>
			<DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)>
			Protected m_PremiumFullterm As Decimal

		Public Property PremiumFullterm As Decimal
			Get
				Return m_PremiumFullterm
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(Of Decimal)(m_PremiumFullterm, Value, "PremiumFullterm", True)
			End Set
		End Property

			<DataField("premium_written")>
			<DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)>
			Protected m_PremiumWritten As Decimal

		Public Property PremiumWritten As Decimal
			Get
				Return m_PremiumWritten
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(Of Decimal)(m_PremiumWritten, Value, "PremiumWritten", True)
			End Set
		End Property

			<DataField("premium_chg_written")>
			<DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)>
			Protected m_PremiumChangeWritten As Decimal

		Public Property PremiumChangeWritten As Decimal
			Get
				Return m_PremiumChangeWritten
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(Of Decimal)(m_PremiumChangeWritten, Value, "PremiumChangeWritten", True)
			End Set
		End Property

			<DataField("reinstatement_fee_amount")>
			<DataMember(Name:="ReinstatementFeeAmount", EmitDefaultValue:=False)>
			Protected m_ReinstatementFeeAmount As Decimal

		Public Property ReinstatementFeeAmount As Decimal
			Get
				Return m_ReinstatementFeeAmount
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(Of Decimal)(m_ReinstatementFeeAmount, Value, "ReinstatementFeeAmount", True)
			End Set
		End Property

		''' <summary>
		''' Starts as String.Empty so a new instance returns an empty string rather than Nothing.
		''' The serialization callbacks keep that true after a round trip, even when the member was
		''' absent from the input.
		''' </summary>
		<DataField("extendedproperties_xml")>
		<DataMember(Name:="ExtendedPropertiesXml", EmitDefaultValue:=False)>
		Protected m_ExtendedPropertiesXml As String = String.Empty

		Public Property ExtendedPropertiesXml As String
			Get
				Return m_ExtendedPropertiesXml
			End Get
			Set(ByVal Value As String)
				SetFieldValue(Of String)(m_ExtendedPropertiesXml, Value, "ExtendedPropertiesXml", True)
			End Set
		End Property

		''' <summary>
		''' First of the fields with a DataMember attribute but no DataField. It is part of the
		''' serialized contract, but the table binding declared on this class does not read or write
		''' it.
		''' </summary>
		<DataMember(Name:="GeneralFloaterId", EmitDefaultValue:=False)>
		Protected m_GeneralFloaterId As Integer

		Public Property GeneralFloaterId As Integer
			Get
				Return m_GeneralFloaterId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_GeneralFloaterId, value, "GeneralFloaterId", True)
			End Set
		End Property

		<DataMember(Name:="PersonalFloaterId", EmitDefaultValue:=False)>
		Protected m_PersonalFloaterId As Integer

		Public Property PersonalFloaterId As Integer
			Get
				Return m_PersonalFloaterId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PersonalFloaterId, value, "PersonalFloaterId", True)
			End Set
		End Property

		<DataMember(Name:="MobileFarmId", EmitDefaultValue:=False)>
		Protected m_MobileFarmId As Integer

		Public Property MobileFarmId As Integer
			Get
				Return m_MobileFarmId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MobileFarmId, value, "MobileFarmId", True)
			End Set
		End Property

		<DataMember(Name:="OtherCoveragesId", EmitDefaultValue:=False)>
		Protected m_OtherCoveragesId As Integer

		Public Property OtherCoveragesId As Integer
			Get
				Return m_OtherCoveragesId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_OtherCoveragesId, value, "OtherCoveragesId", True)
			End Set
		End Property

		''' <summary>
		''' Has neither a DataField nor a DataMember attribute, so it is not part of the data
		''' contract. After data-contract deserialization it holds 0 whatever it held before.
		''' </summary>
		Protected m_DisplayNum As Integer

		''' <summary>
		''' Implements IPDetObjWithDisplayNum. It still reports changes through SetFieldValue, like
		''' the column-bound properties.
		''' </summary>
		Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
			Get
				Return m_DisplayNum
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_DisplayNum, value, "DisplayNum", True)
			End Set
		End Property

		''' <summary>
		''' The serialized name "CurrentPayplanId" has a lowercase p, unlike the property name. Data
		''' contract member names are case-sensitive, so serialized data must use this exact
		''' spelling.
		''' </summary>
		<DataMember(Name:="CurrentPayplanId", EmitDefaultValue:=False)>
		Protected m_CurrentPayPlanId As Integer

		Public Property CurrentPayPlanId As Integer
			Get
				Return m_CurrentPayPlanId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_CurrentPayPlanId, value, "CurrentPayPlanId", True)
			End Set
		End Property

		<DataMember(Name:="TransactionReasonId", EmitDefaultValue:=False)>
		Protected m_TransactionReasonId As Integer

		Public Property TransactionReasonId As Integer
			Get
				Return m_TransactionReasonId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_TransactionReasonId, value, "TransactionReasonId", True)
			End Set
		End Property

		<DataMember(Name:="PolicyTermId", EmitDefaultValue:=False)>
		Protected m_PolicyTermId As Integer

		Public Property PolicyTermId As Integer
			Get
				Return m_PolicyTermId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PolicyTermId, value, "PolicyTermId", True)
			End Set
		End Property

		''' <summary>
		''' The Max*Num fields are plain values set by callers. This class never computes them from
		''' its own data.
		''' </summary>
		<DataMember(Name:="MaxPriorCarrierNum", EmitDefaultValue:=False)>
		Protected m_MaxPriorCarrierNum As Integer

		Public Property MaxPriorCarrierNum As Integer
			Get
				Return m_MaxPriorCarrierNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MaxPriorCarrierNum, value, "MaxPriorCarrierNum", True)
			End Set
		End Property

		<DataMember(Name:="MaxAdditionalInterestNum", EmitDefaultValue:=False)>
		Protected m_MaxAdditionalInterestNum As Integer

		Public Property MaxAdditionalInterestNum As Integer
			Get
				Return m_MaxAdditionalInterestNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MaxAdditionalInterestNum, value, "MaxAdditionalInterestNum", True)
			End Set
		End Property

		<DataMember(Name:="MaxCoverageNum", EmitDefaultValue:=False)>
		Protected m_MaxCoverageNum As Integer

		Public Property MaxCoverageNum As Integer
			Get
				Return m_MaxCoverageNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MaxCoverageNum, value, "MaxCoverageNum", True)
			End Set
		End Property

		<DataMember(Name:="MaxPolicyUnderwritingNum", EmitDefaultValue:=False)>
		Protected m_MaxPolicyUnderwritingNum As Integer

		Public Property MaxPolicyUnderwritingNum As Integer
			Get
				Return m_MaxPolicyUnderwritingNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_MaxPolicyUnderwritingNum, value, "MaxPolicyUnderwritingNum", True)
			End Set
		End Property

		''' <summary>
		''' No initializer. The serialization callbacks switch this value between its empty and
		''' nothing states, so an empty date is omitted from the output and comes back empty.
		''' </summary>
		<DataMember(Name:="TransactionEffectiveDate", EmitDefaultValue:=False)>
		Protected m_TransactionEffectiveDate As InsDateTime

		Public Property TransactionEffectiveDate As InsDateTime
			Get
				Return m_TransactionEffectiveDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_TransactionEffectiveDate, value, "TransactionEffectiveDate", True)
			End Set
		End Property

		<DataMember(Name:="TransactionTypeId", EmitDefaultValue:=False)>
		Protected m_TransactionTypeId As Integer

		Public Property TransactionTypeId As Integer
			Get
				Return m_TransactionTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_TransactionTypeId, value, "TransactionTypeId", True)
			End Set
		End Property

		<DataMember(Name:="PolicyStateId", EmitDefaultValue:=False)>
		Protected m_PolicyStateId As Integer

		Public Property PolicyStateId As Integer
			Get
				Return m_PolicyStateId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PolicyStateId, value, "PolicyStateId", True)
			End Set
		End Property

		<DataMember(Name:="AgencyStateId", EmitDefaultValue:=False)>
		Protected m_AgencyStateId As Integer

		Public Property AgencyStateId As Integer
			Get
				Return m_AgencyStateId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_AgencyStateId, value, "AgencyStateId", True)
			End Set
		End Property

		<DataMember(Name:="LastImageNum", EmitDefaultValue:=False)>
		Protected m_LastImageNum As Integer

		Public Property LastImageNum As Integer
			Get
				Return m_LastImageNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_LastImageNum, value, "LastImageNum", True)
			End Set
		End Property

		''' <summary>
		''' Handled by the serialization callbacks the same way as TransactionEffectiveDate. Any new
		''' date field needs the same three checks added.
		''' </summary>
		<DataMember(Name:="CancelDate", EmitDefaultValue:=False)>
		Protected m_CancelDate As InsDateTime

		Public Property CancelDate As InsDateTime
			Get
				Return m_CancelDate
			End Get
			Set(ByVal value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_CancelDate, value, "CancelDate", True)
			End Set
		End Property

		''' <summary>
		''' A False value is not written out, so a reader sees False both when the flag was cleared
		''' and when it was never sent.
		''' </summary>
		<DataMember(Name:="ValidateForUpload", EmitDefaultValue:=False)>
		Protected m_ValidateForUpload As Boolean

		Public Property ValidateForUpload As Boolean
			Get
				Return m_ValidateForUpload
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_ValidateForUpload, value, "ValidateForUpload", True)
			End Set
		End Property

		<DataMember(Name:="UploadedPolicy", EmitDefaultValue:=False)>
		Protected m_UploadedPolicy As Boolean

		Public Property UploadedPolicy As Boolean
			Get
				Return m_UploadedPolicy
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_UploadedPolicy, value, "UploadedPolicy", True)
			End Set
		End Property

		''' <summary>
		''' Starts as String.Empty, and the callbacks keep it non-Nothing. A whitespace-only value
		''' is not kept across serialization; see OnSerializedMethod.
		''' </summary>
		<DataMember(Name:="Policy", EmitDefaultValue:=False)>
		Protected m_Policy As String = String.Empty

		Public Property Policy As String
			Get
				Return m_Policy
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Policy, value, "Policy", True)
			End Set
		End Property

		<DataMember(Name:="InsuranceLicenseNumber", EmitDefaultValue:=False)>
		Protected m_InsuranceLicenseNumber As String = String.Empty

		Public Property InsuranceLicenseNumber As String
			Get
				Return m_InsuranceLicenseNumber
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_InsuranceLicenseNumber, value, "InsuranceLicenseNumber", True)
			End Set
		End Property

		''' <summary>
		''' Private and without attributes, unlike most fields here. Subclasses cannot reach the
		''' field directly, and it is not part of the data contract, so deserialization leaves it 0.
		''' </summary>
		Private m_CompanyStateLobId As Integer

		Public Property CompanyStateLobId As Integer
			Get
				Return m_CompanyStateLobId
			End Get
			Set(value As Integer)
				SetFieldValue(Of Integer)(m_CompanyStateLobId, value, "CompanyStateLobId", True)
			End Set
		End Property

		<DataMember(Name:="OverrideValidation", EmitDefaultValue:=False)>
		Protected m_OverrideValidation As Boolean

		Public Property OverrideValidation As Boolean
			Get
				Return m_OverrideValidation
			End Get
			Set(ByVal value As Boolean)
				SetFieldValue(Of Boolean)(m_OverrideValidation, value, "OverrideValidation", True)
			End Set
		End Property

#End Region

#Region "Parent Unit Properties"

		''' <summary>
		''' Returns the same name the UnitNum setter passes to SetFieldValue and the same name used
		''' as the serialized member name. Keep all three identical.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
			Return "PersonalInlandMarineNum"
		End Function

		''' <summary>
		''' Returns the DataField column name of the unit number. It is also the third key column in
		''' the DataTable attribute on this class.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
			Return "personalinlandmarine_num"
		End Function

#End Region

#Region "Serialization Methods"

		''' <summary>
		''' Runs just before the object is written. Setting blank strings to Nothing lets
		''' EmitDefaultValue:=False drop them. For example, m_Policy = "   " passes
		''' IsNullOrWhiteSpace, becomes Nothing and is omitted. Dates whose IsEmpty is True are put
		''' into their nothing state for the same reason.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ExtendedPropertiesXml) Then
				m_ExtendedPropertiesXml = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_Policy) Then
				m_Policy = Nothing
			End If
			If String.IsNullOrWhiteSpace(m_InsuranceLicenseNumber) Then
				m_InsuranceLicenseNumber = Nothing
			End If
			If m_TransactionEffectiveDate.IsEmpty() Then
				m_TransactionEffectiveDate.SetToNothing()
			End If
			If m_CancelDate.IsEmpty() Then
				m_CancelDate.SetToNothing()
			End If
		End Sub

		''' <summary>
		''' Runs after writing and undoes OnSerializingMethod, so the live object is again free of
		''' Nothing. Whitespace is not restored: a Policy of "   " before serialization is ""
		''' afterward. Any field set to Nothing in OnSerializingMethod must be reset here, or it
		''' stays Nothing.
		''' </summary>
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If m_ExtendedPropertiesXml Is Nothing Then
				m_ExtendedPropertiesXml = String.Empty
			End If
			If m_Policy Is Nothing Then
				m_Policy = String.Empty
			End If
			If m_InsuranceLicenseNumber Is Nothing Then
				m_InsuranceLicenseNumber = String.Empty
			End If
			If m_TransactionEffectiveDate.IsNothing() Then
				m_TransactionEffectiveDate.SetToEmpty()
			End If
			If m_CancelDate.IsNothing() Then
				m_CancelDate.SetToEmpty()
			End If
		End Sub

		''' <summary>
		''' Data contract deserialization does not run field initializers, so members absent from
		''' the input stay Nothing. This applies the same checks as OnSerializedMethod. For example,
		''' data without InsuranceLicenseNumber yields String.Empty, not Nothing. Keep all three
		''' callbacks in step when adding a string or date field.
		''' </summary>
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If m_ExtendedPropertiesXml Is Nothing Then
				m_ExtendedPropertiesXml = String.Empty
			End If
			If m_Policy Is Nothing Then
				m_Policy = String.Empty
			End If
			If m_InsuranceLicenseNumber Is Nothing Then
				m_InsuranceLicenseNumber = String.Empty
			End If
			If m_TransactionEffectiveDate.IsNothing() Then
				m_TransactionEffectiveDate.SetToEmpty()
			End If
			If m_CancelDate.IsNothing() Then
				m_CancelDate.SetToEmpty()
			End If
		End Sub

#End Region

	End Class

End Namespace
