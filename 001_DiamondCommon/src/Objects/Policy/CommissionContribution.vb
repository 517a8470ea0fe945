Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy


	''' <summary>
	''' CommissionContribution is used to hold the commission contribution percentages that are deducted from the 
	''' ratingpackagerun. Naming is a little misleading. Commission Adjusment table would be a better name. 
	''' </summary>
	<Serializable()> _
	<System.Runtime.Serialization.DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataFieldMissing(New String() {"added_date"}), DataTable("Connection_Company", "CommissionContribution", "", New String() {"policy_id", "policyimage_num", "commissioncontribution_num"})> _
	Partial Public Class CommissionContribution
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

		''' <summary>
		''' ID for this table.
		''' </summary>
		<DataField("commissioncontribution_num"), System.Runtime.Serialization.DataMember(Name:="CommissionContributionNum", EmitDefaultValue:=False)> _
		Protected m_CommissionContributionNum As IdValue

		''' <summary>
		''' Supplemental relation.
		''' </summary>
		<DataField("packagepart_num"), System.Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Protected m_PackagePartNum As Integer

		''' <summary>
		''' The agencies current default percentage.
		''' </summary>
		<DataField("commission_percentage"), System.Runtime.Serialization.DataMember(Name:="CommissionPercentage", EmitDefaultValue:=False)> _
		Protected m_CommissionPercentage As Decimal

		''' <summary>
		''' percentage amount of commission deducted during a conversion process to dissolve the agency commission between companies.
		''' </summary>
		<DataField("waived_commission_percentage"), System.Runtime.Serialization.DataMember(Name:="WaivedCommissionPercentage", EmitDefaultValue:=False)> _
		Protected m_WaivedCommissionPercentage As Decimal

		''' <summary>
		''' percentage amount of commission deducted on policy during a conversion process to dissolve the agency commission between companies.
		''' </summary>
		<DataField("policy_commission_percentage"), System.Runtime.Serialization.DataMember(Name:="PolicyCommissionPercentage", EmitDefaultValue:=False)> _
		Protected m_PolicyCommissionPercentage As Decimal

		''' <summary>
		''' This field holds a reason for waiving the commissions percentage.
		''' </summary>
		<DataField("reason_commission_waived"), System.Runtime.Serialization.DataMember(Name:="ReasonCommissionWaived", EmitDefaultValue:=False)> _
		Protected m_ReasonCommissionWaived As String

		''' <summary>
		''' After rating percentage result. 
		''' </summary>
		<DataField("adjusted_commission_percentage"), System.Runtime.Serialization.DataMember(Name:="AdjustedCommissionPercentage", EmitDefaultValue:=False)> _
		Protected m_AdjustedCommissionPercentage As Decimal

		''' <summary>
		''' False is not written, and a payload without this member reads back as False, so an unset
		''' flag and a cleared override look the same.
		''' </summary>
		<DataField("is_override_commission_percentage"), System.Runtime.Serialization.DataMember(Name:="IsOverrideCommissionPercentage", EmitDefaultValue:=False)> _
		Protected m_IsOverrideCommissionPercentage As Boolean

		''' <summary>
		''' Zero ids are not written, and a payload without them reads back as 0.
		''' </summary>
		<DataField("agencycommissiontype_id"), System.Runtime.Serialization.DataMember(Name:="AgencyCommissionTypeId", EmitDefaultValue:=False)> _
		Protected m_AgencyCommissionTypeId As Integer

		<DataField("agencycommissiondetailtype_id"), System.Runtime.Serialization.DataMember(Name:="AgencyCommissionDetailTypeId", EmitDefaultValue:=False)> _
		Protected m_AgencyCommissionDetailTypeId As Integer
		<Runtime.Serialization.DataMember(Name:="AgencyCommissionInfos", EmitDefaultValue:=False)>
		Protected m_AgencyCommissionInfos As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionInfo)

		''' <summary>
		''' Interface implements
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
			' Returns the data member name of the field behind UnitNum. This class has no property
			' of that name, so it must match the Name on that field's DataMember.
			Return "CommissionContributionNum"
		End Function

		''' <summary>
		''' Interface implements
		''' </summary>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
			' Must match the DataField column of the field behind UnitNum, which is also the last
			' key column in the DataTable attribute.
			Return "commissioncontribution_num"
		End Function

		''' <summary>
		''' Interface implements
		''' </summary>
		''' <param name="parentDatas"></param>
		''' <remarks></remarks>
		Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
		End Sub

		' moved the IdValue to the unit number
		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				' Created on first read, so the getter never returns Nothing and reading it alters
				' the object. Once created, a non-null IdValue is written even if no number was
				' ever set.
				If Me.m_CommissionContributionNum Is Nothing Then Me.m_CommissionContributionNum = New IdValue
				Return Me.m_CommissionContributionNum
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Me.m_CommissionContributionNum, value, "CommissionContributionNum", True)
			End Set
		End Property

		''' <summary>
		''' Supplemental relation.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		''' <summary>
		''' The agencies current default percentage.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property CommissionPercentage As Decimal
			Get
				' A percentage of 0 is not written and reads back as 0, so a 0 percentage and an
				' absent one look the same after a round trip. The same holds for every percentage
				' member here.
				Return m_CommissionPercentage
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CommissionPercentage, value, "CommissionPercentage", True)
			End Set
		End Property

		''' <summary>
		''' percentage amount of commission deducted during a conversion process to dissolve the agency commission between companies.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property WaivedCommissionPercentage As Decimal
			Get
				Return m_WaivedCommissionPercentage
			End Get
			Set(value As Decimal)
				SetFieldValue(m_WaivedCommissionPercentage, value, "WaivedCommissionPercentage", True)
			End Set
		End Property

		''' <summary>
		''' percentage amount of commission deducted on policy during a conversion process to dissolve the agency commission between companies.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property PolicyCommissionPercentage As Decimal
			Get
				Return m_PolicyCommissionPercentage
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PolicyCommissionPercentage, value, "PolicyCommissionPercentage", True)
			End Set
		End Property

		''' <summary>
		''' This field holds a reason for waiving the commissions percentage.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property ReasonCommissionWaived As String
			Get
				Return m_ReasonCommissionWaived
			End Get
			Set(value As String)
				SetFieldValue(m_ReasonCommissionWaived, value, "ReasonCommissionWaived", True)
			End Set
		End Property

		''' <summary>
		''' After rating percentage result. 
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property AdjustedCommissionPercentage As Decimal
			Get
				Return m_AdjustedCommissionPercentage
			End Get
			Set(value As Decimal)
				SetFieldValue(m_AdjustedCommissionPercentage, value, "AdjustedCommissionPercentage", True)
			End Set
		End Property

		Public Property IsOverrideCommissionPercentage As Boolean
			Get
				Return m_IsOverrideCommissionPercentage
			End Get
			Set(value As Boolean)
				SetFieldValue(m_IsOverrideCommissionPercentage, value, "IsOverrideCommissionPercentage", True)
			End Set
		End Property

		Public Property AgencyCommissionTypeId As Integer
			Get
				Return m_AgencyCommissionTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_AgencyCommissionTypeId, value, "AgencyCommissionTypeId", True)
			End Set
		End Property

		Public Property AgencyCommissionDetailTypeId As Integer
			Get
				Return m_AgencyCommissionDetailTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_AgencyCommissionDetailTypeId, value, "AgencyCommissionDetailTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Used to hold a collection of agency commission contributions.
		''' </summary>
		''' <value></value>
		''' <returns></returns>
		''' <remarks></remarks>
		Public Property AgencyCommissionInfos As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionInfo)
			Get
				Return m_AgencyCommissionInfos
			End Get
			Set(value As InsCollection(Of Diamond.Common.Objects.Policy.Agency.AgencyCommissionInfo))
				SetFieldValue(m_AgencyCommissionInfos, value, "AgencyCommissionInfos", True)
			End Set
		End Property

		'Namespace Specific Member Functions

		'Method OnSerializing
		'This is called before serialization occurs
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

			'if string empty replace with null
			If String.IsNullOrWhiteSpace(Me.m_ReasonCommissionWaived) Then
				' A reason that is only whitespace is nulled so that, with EmitDefaultValue set to
				' False, the member is left out of the payload.
				Me.m_ReasonCommissionWaived = Nothing
			End If

		End Sub

		'Method OnSerialized
		'This is called after serialization occurs
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

			'if null make empty
			If Me.m_ReasonCommissionWaived Is Nothing Then
				' This restores an empty string, not the original text. A reason of three spaces
				' is "" on this object after it has been serialized.
				Me.m_ReasonCommissionWaived = String.Empty
			End If

		End Sub

		'Method OnDeserialized
		'This is called after deserialization occurs
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

			'if null make empty
			If Me.m_ReasonCommissionWaived Is Nothing Then
				' This field has no initializer and the serializer runs none, so a constructed
				' object holds Nothing here until it is set. After deserialization it holds at
				' least an empty string.
				Me.m_ReasonCommissionWaived = String.Empty
			End If

		End Sub

	End Class

End Namespace
