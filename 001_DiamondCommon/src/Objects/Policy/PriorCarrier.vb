' Holds one prior-carrier record for a policy image as a data-contract object whose fields map to
' columns of the PriorCarrier table through DataField attributes. Every property setter hands its
' value to the inherited SetFieldValue helper along with the property's own name, and the
' unit-number interface is mapped onto the prior-carrier number. IsEmpty reports the record as
' empty only when none of the descriptive members holds a value. In memory, text fields use empty
' strings and the two plain dates use 1/1/1800 as their unset value. Three serialization callbacks
' swap these for Nothing and Date.MinValue while the object is written, so unset members are left
' out of the output, and then put the in-memory defaults back.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
	<Serializable()>
	<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
	<IdField("priorcarrier_num")>
	<DataLoader("Connection_Company", "PriorCarrier")>
	<DataTable("Connection_Company", "PriorCarrier", "", "policy_id", "policyimage_num", "priorcarrier_num")>
	<Entity("PriorCarrierNameLink", "", "", "", False, True, True, True, True)>
	Public Class PriorCarrier
		Inherits InsPolicyEntity
		Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

		''' <summary>
		''' Starts every text field as an empty string rather than Nothing and both plain dates at
		''' the 1/1/1800 unset marker, the same state OnDeserializedMethod rebuilds, so a new record
		''' and a deserialized one look alike; the inherited Name is replaced with one of commercial
		''' type.
		''' </summary>
		Public Sub New()
			MyBase.New()
			m_UserDefinedField1 = String.Empty
			m_UserDefinedField2 = String.Empty
			m_UserDefinedField3 = String.Empty
			m_UserDefinedField4 = String.Empty
			m_UserDefinedField5 = String.Empty
			m_UserDefinedField6 = String.Empty
			m_PriorPolicy = String.Empty
			m_Remarks = String.Empty

			m_PriorPolicyInceptionDate = #1/1/1800#
			m_PriorPolicyEffectiveDate = #1/1/1800#

			MyBase.Name = New Name(NameType.Commercial)

		End Sub

#Region " Constants "

#End Region

#Region " Member Variables "

		''' <summary>
		''' Key of the record, matching the IdField attribute and ParentUnitNumFieldName; it stays
		''' Nothing until it is loaded or first read through UnitNum.
		''' </summary>
		<DataField("priorcarrier_num")>
		<DataMember(Name:="PriorCarrierNum", EmitDefaultValue:=False)>
		Protected m_PriorCarrierNum As IdValue

		<DataField("packagepart_num")>
		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
		Protected m_PackagePartNum As Int32

		<DataField("prior_duration_with_company")>
		<DataMember(Name:="PriorDurationWithCompany", EmitDefaultValue:=False)>
		Protected m_PriorDurationWithCompany As Int32

		<DataField("priorcarrierdurationtype_id")>
		<DataMember(Name:="PriorCarrierDurationTypeId", EmitDefaultValue:=False)>
		Protected m_priorcarrierDurationTypeId As Int32

		''' <summary>
		''' The six user-defined text columns udt1 to udt6 all share the same handling: empty string
		''' in memory, Nothing while serializing.
		''' </summary>
		<DataField("udt1")>
		<DataMember(Name:="UserDefinedField1", EmitDefaultValue:=False)>
		Protected m_UserDefinedField1 As String

		<DataField("udt2")>
		<DataMember(Name:="UserDefinedField2", EmitDefaultValue:=False)>
		Protected m_UserDefinedField2 As String

		<DataField("udt3")>
		<DataMember(Name:="UserDefinedField3", EmitDefaultValue:=False)>
		Protected m_UserDefinedField3 As String

		<DataField("udt4")>
		<DataMember(Name:="UserDefinedField4", EmitDefaultValue:=False)>
		Protected m_UserDefinedField4 As String

		<DataField("udt5")>
		<DataMember(Name:="UserDefinedField5", EmitDefaultValue:=False)>
		Protected m_UserDefinedField5 As String

		<DataField("udt6")>
		<DataMember(Name:="UserDefinedField6", EmitDefaultValue:=False)>
		Protected m_UserDefinedField6 As String

		<DataField("priorcarrier_rollover_id")>
		<DataMember(Name:="PriorCarrierRolloverId", EmitDefaultValue:=False)>
		Protected m_PriorCarrierRolloverId As Int32

		<DataField("previousinsurertype_id")>
		<DataMember(Name:="PreviousInsurerTypeId", EmitDefaultValue:=False)>
		Protected m_PreviousInsurerTypeId As Int32

		<DataField("prior_policy")>
		<DataMember(Name:="PriorPolicy", EmitDefaultValue:=False)>
		Protected m_PriorPolicy As String

		<DataField("priorcarriertype_id")>
		<DataMember(Name:="PriorCarrierTypeId", EmitDefaultValue:=False)>
		Protected m_PriorCarrierTypeId As Int32

		''' <summary>
		''' Unlike the two plain dates, this InsDateTime has no fixed sentinel; its unset state is
		''' handled through its own IsEmpty, IsNothing, SetToNothing and SetToEmpty members.
		''' </summary>
		<DataField("prior_expdate")>
		<DataMember(Name:="PriorExpirationDate", EmitDefaultValue:=False)>
		Protected m_PriorExpirationDate As InsDateTime

		<DataField("remarks")>
		<DataMember(Name:="Remarks", EmitDefaultValue:=False)>
		Protected m_Remarks As String

		<DataField("amount")>
		<DataMember(Name:="Amount", EmitDefaultValue:=False)>
		Protected m_Amount As Decimal

		<DataField("proof_of_prior_insurance")>
		<DataMember(Name:="ProofOfPriorInsurance", EmitDefaultValue:=False)>
		Protected m_ProofOfPriorInsurance As Boolean

		<DataField("prior_policy_inception_date")>
		<DataMember(Name:="PriorPolicyInceptionDate", EmitDefaultValue:=False)>
		Private m_PriorPolicyInceptionDate As Date

		<DataField("prior_policy_eff_date")>
		<DataMember(Name:="PriorPolicyEffectiveDate", EmitDefaultValue:=False)>
		Private m_PriorPolicyEffectiveDate As Date

		''' <summary>
		''' These three flags, like PackagePartNum and the two plain dates, are not checked by
		''' HasPriorCarrier, so setting only them leaves IsEmpty True.
		''' </summary>
		<DataField("possible_policy_lapse")>
		<DataMember(Name:="PossiblePolicyLapse", EmitDefaultValue:=False)>
		Private m_PossiblePolicyLapse As Boolean

		<DataField("possible_coverage_lapse")>
		<DataMember(Name:="PossibleCoverageLapse", EmitDefaultValue:=False)>
		Private m_PossibleCoverageLapse As Boolean

		<DataField("in_agency_transfer")>
		<DataMember(Name:="InAgencyTransfer", EmitDefaultValue:=False)>
		Private m_InAgencyTransfer As Boolean

#End Region


#Region " IPDetObjWithUnitNum implementations "

		''' <summary>
		''' Must match the name UnitNum's setter passes to SetFieldValue and the DataMember name of
		''' m_PriorCarrierNum; change all three together.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
			Return "PriorCarrierNum"
		End Function

		''' <summary>
		''' Column name for the same key, matching the DataField attribute on m_PriorCarrierNum and
		''' the IdField attribute on the class.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
			Return "priorcarrier_num"
		End Function

		Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
		End Sub

#End Region

		''' <summary>
		''' The getter creates an empty IdValue on first read, so it never returns Nothing; the
		''' setter records the change under PriorCarrierNum, not UnitNum.
		''' </summary>
		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				If m_PriorCarrierNum Is Nothing Then
					m_PriorCarrierNum = New IdValue()
				End If
				Return m_PriorCarrierNum
			End Get
			Set(value As IdValue)
				SetFieldValue(Of IdValue)(m_PriorCarrierNum, value, "PriorCarrierNum", True)
			End Set
		End Property

		Public Property PackagePartNum As Int32 Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		''' <summary>
		''' Like every setter in the class, this one passes the field, the new value, the property's
		''' name and True to SetFieldValue instead of assigning directly; new properties should
		''' follow the same pattern.
		''' </summary>
		Public Property PriorDurationWithCompany As Int32
			Get
				Return m_PriorDurationWithCompany
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PriorDurationWithCompany, value, "PriorDurationWithCompany", True)
			End Set
		End Property

		Public Property PriorCarrierDurationTypeId As Int32
			Get
				Return m_priorcarrierDurationTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_priorcarrierDurationTypeId, value, "PriorCarrierDurationTypeId", True)
			End Set
		End Property

		Public Property UserDefinedField1 As String
			Get
				Return m_UserDefinedField1
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_UserDefinedField1, value, "UserDefinedField1", True)
			End Set
		End Property

		Public Property UserDefinedField2 As String
			Get
				Return m_UserDefinedField2
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_UserDefinedField2, value, "UserDefinedField2", True)
			End Set
		End Property

		Public Property UserDefinedField3 As String
			Get
				Return m_UserDefinedField3
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_UserDefinedField3, value, "UserDefinedField3", True)
			End Set
		End Property

		Public Property UserDefinedField4 As String
			Get
				Return m_UserDefinedField4
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_UserDefinedField4, value, "UserDefinedField4", True)
			End Set
		End Property

		Public Property UserDefinedField5 As String
			Get
				Return m_UserDefinedField5
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_UserDefinedField5, value, "UserDefinedField5", True)
			End Set
		End Property

		Public Property UserDefinedField6 As String
			Get
				Return m_UserDefinedField6
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_UserDefinedField6, value, "UserDefinedField6", True)
			End Set
		End Property

		Public Property PriorCarrierRolloverId As Int32
			Get
				Return m_PriorCarrierRolloverId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PriorCarrierRolloverId, value, "PriorCarrierRolloverId", True)
			End Set
		End Property

		Public Property PreviousInsurerTypeId As Int32
			Get
				Return m_PreviousInsurerTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PreviousInsurerTypeId, value, "PreviousInsurerTypeId", True)
			End Set
		End Property

		Public Property PriorPolicy As String
			Get
				Return m_PriorPolicy
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_PriorPolicy, value, "PriorPolicy", True)
			End Set
		End Property

		Public Property PriorCarrierTypeId As Int32
			Get
				Return m_PriorCarrierTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_PriorCarrierTypeId, value, "PriorCarrierTypeId", True)
			End Set
		End Property

		Public Property PriorExpirationDate As InsDateTime
			Get
				Return m_PriorExpirationDate
			End Get
			Set(value As InsDateTime)
				SetFieldValue(Of InsDateTime)(m_PriorExpirationDate, value, "PriorExpirationDate", True)
			End Set
		End Property

		Public Property Remarks As String
			Get
				Return m_Remarks
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_Remarks, value, "Remarks", True)
			End Set
		End Property

		Public Property Amount As Decimal
			Get
				Return m_Amount
			End Get
			Set(value As Decimal)
				SetFieldValue(Of Decimal)(m_Amount, value, "Amount", True)
			End Set
		End Property

		Public Property ProofOfPriorInsurance As Boolean
			Get
				Return m_ProofOfPriorInsurance
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_ProofOfPriorInsurance, value, "ProofOfPriorInsurance", True)
			End Set
		End Property

		Public Property PriorPolicyInceptionDate As Date
			Get
				Return m_PriorPolicyInceptionDate
			End Get
			Set(value As Date)
				SetFieldValue(Of Date)(m_PriorPolicyInceptionDate, value, "PriorPolicyInceptionDate", True)
			End Set
		End Property

		Public Property PriorPolicyEffectiveDate As Date
			Get
				Return m_PriorPolicyEffectiveDate
			End Get
			Set(value As Date)
				SetFieldValue(Of Date)(m_PriorPolicyEffectiveDate, value, "PriorPolicyEffectiveDate", True)
			End Set
		End Property

		Public Property PossiblePolicyLapse As Boolean
			Get
				Return m_PossiblePolicyLapse
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_PossiblePolicyLapse, value, "PossiblePolicyLapse", True)
			End Set
		End Property

		Public Property PossibleCoverageLapse As Boolean
			Get
				Return m_PossibleCoverageLapse
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_PossibleCoverageLapse, value, "PossibleCoverageLapse", True)
			End Set
		End Property

		Public Property InAgencyTransfer As Boolean
			Get
				Return m_InAgencyTransfer
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_InAgencyTransfer, value, "InAgencyTransfer", True)
			End Set
		End Property
		''' <summary>
		''' Overrides the base-class check with the inverse of HasPriorCarrier.
		''' </summary>
		Public Overrides ReadOnly Property IsEmpty As Boolean
			Get
				Return Not HasPriorCarrier()
			End Get
		End Property
		''' <summary>
		''' Returns False only when every listed member is at its unset value, and True as soon as
		''' any one of them holds data.
		''' </summary>
		Private Function HasPriorCarrier() As Boolean
			' Numbers count only when above zero, so a PriorDurationWithCompany of -3 is treated
			' like 0, while an Amount of 0.01 alone makes the record non-empty. Text is tested
			' with IsNullOrEmpty, so a Remarks of a single space counts as data. The expiration
			' date counts only when it is later than 1/1/1800, and the name counts unless it is
			' Nothing or its IsEmpty is True.
			If (PriorDurationWithCompany <= 0) AndAlso
			   (PriorCarrierDurationTypeId <= 0) AndAlso
			   (PreviousInsurerTypeId <= 0) AndAlso
			   (PriorCarrierTypeId <= 0) AndAlso
			   Not ProofOfPriorInsurance AndAlso
			   (String.IsNullOrEmpty(UserDefinedField1)) AndAlso
			   (String.IsNullOrEmpty(UserDefinedField2)) AndAlso
			   (String.IsNullOrEmpty(UserDefinedField3)) AndAlso
			   (String.IsNullOrEmpty(UserDefinedField4)) AndAlso
			   (String.IsNullOrEmpty(UserDefinedField5)) AndAlso
			   (String.IsNullOrEmpty(UserDefinedField6)) AndAlso
			   (String.IsNullOrEmpty(PriorPolicy)) AndAlso
			   (String.IsNullOrEmpty(Remarks)) AndAlso
			   Not (PriorExpirationDate > #1/1/1800#) AndAlso
			   (PriorCarrierRolloverId <= 0) AndAlso
			   (Amount <= 0) AndAlso
			   (m_Name Is Nothing OrElse m_Name.IsEmpty) Then
				Return False
			End If
			Return True
		End Function

		'OnSerializing used to convert empty string or whitesapce strings to a null value before its serialized
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)
			' Whitespace-only text becomes Nothing. Because every DataMember here has
			' EmitDefaultValue False, those members are then omitted from the output.
			' OnSerializedMethod puts back an empty string, not the original spaces, so a Remarks
			' of three spaces reads as an empty string after serializing.
			If String.IsNullOrWhiteSpace(m_UserDefinedField1) Then m_UserDefinedField1 = Nothing
			If String.IsNullOrWhiteSpace(m_UserDefinedField2) Then m_UserDefinedField2 = Nothing
			If String.IsNullOrWhiteSpace(m_UserDefinedField3) Then m_UserDefinedField3 = Nothing
			If String.IsNullOrWhiteSpace(m_UserDefinedField4) Then m_UserDefinedField4 = Nothing
			If String.IsNullOrWhiteSpace(m_UserDefinedField5) Then m_UserDefinedField5 = Nothing
			If String.IsNullOrWhiteSpace(m_UserDefinedField6) Then m_UserDefinedField6 = Nothing
			If String.IsNullOrWhiteSpace(m_PriorPolicy) Then m_PriorPolicy = Nothing
			If String.IsNullOrWhiteSpace(m_Remarks) Then m_Remarks = Nothing
			' Switches an empty expiration date to its nothing state, in the same way the text
			' fields are switched to Nothing.
			If m_PriorExpirationDate.IsEmpty() Then m_PriorExpirationDate.SetToNothing()
			' The 1/1/1800 marker becomes Date.MinValue, the default for Date, so an unset date is
			' omitted from the output; a real date such as 3/15/2020 is left unchanged.
			If m_PriorPolicyEffectiveDate = #1/1/1800# Then m_PriorPolicyEffectiveDate = Date.MinValue
			If m_PriorPolicyInceptionDate = #1/1/1800# Then m_PriorPolicyInceptionDate = Date.MinValue
		End Sub

		'OnSerialized used to convert null to empty string
		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)
			' Runs after the object has been written and reverses OnSerializingMethod on this live
			' instance, so callers keep seeing empty strings and 1/1/1800 rather than Nothing and
			' Date.MinValue.
			If m_UserDefinedField1 Is Nothing Then m_UserDefinedField1 = String.Empty
			If m_UserDefinedField2 Is Nothing Then m_UserDefinedField2 = String.Empty
			If m_UserDefinedField3 Is Nothing Then m_UserDefinedField3 = String.Empty
			If m_UserDefinedField4 Is Nothing Then m_UserDefinedField4 = String.Empty
			If m_UserDefinedField5 Is Nothing Then m_UserDefinedField5 = String.Empty
			If m_UserDefinedField6 Is Nothing Then m_UserDefinedField6 = String.Empty
			If m_PriorPolicy Is Nothing Then m_PriorPolicy = String.Empty
			If m_Remarks Is Nothing Then m_Remarks = String.Empty
			' Returns a nothing expiration date to its empty state, reversing the switch made
			' before serializing.
			If m_PriorExpirationDate.IsNothing() Then m_PriorExpirationDate.SetToEmpty()
			' Any date before 1/1/1800 is raised to the marker. This covers the Date.MinValue set
			' before serializing, and it also applies to a stored date such as 6/1/1750, which
			' then reads as 1/1/1800.
			If m_PriorPolicyEffectiveDate < #1/1/1800# Then m_PriorPolicyEffectiveDate = #1/1/1800#
			If m_PriorPolicyInceptionDate < #1/1/1800# Then m_PriorPolicyInceptionDate = #1/1/1800#
		End Sub

		'OnDeserialized used to convert null to empty string
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)
			' Deserialization does not run the constructor, and members omitted through
			' EmitDefaultValue arrive as Nothing or Date.MinValue, so these lines rebuild the
			' constructor's defaults.
			If m_UserDefinedField1 Is Nothing Then m_UserDefinedField1 = String.Empty
			If m_UserDefinedField2 Is Nothing Then m_UserDefinedField2 = String.Empty
			If m_UserDefinedField3 Is Nothing Then m_UserDefinedField3 = String.Empty
			If m_UserDefinedField4 Is Nothing Then m_UserDefinedField4 = String.Empty
			If m_UserDefinedField5 Is Nothing Then m_UserDefinedField5 = String.Empty
			If m_UserDefinedField6 Is Nothing Then m_UserDefinedField6 = String.Empty
			If m_PriorPolicy Is Nothing Then m_PriorPolicy = String.Empty
			If m_Remarks Is Nothing Then m_Remarks = String.Empty
			' As after serializing, a nothing expiration date is set back to empty.
			If m_PriorExpirationDate.IsNothing() Then m_PriorExpirationDate.SetToEmpty()
			' Applies the same rule as after serializing: a missing date arrives as Date.MinValue
			' and becomes 1/1/1800.
			If m_PriorPolicyEffectiveDate < #1/1/1800# Then m_PriorPolicyEffectiveDate = #1/1/1800#
			If m_PriorPolicyInceptionDate < #1/1/1800# Then m_PriorPolicyInceptionDate = #1/1/1800#
		End Sub

	End Class
End Namespace
