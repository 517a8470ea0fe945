Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
''' <summary>
''' LossHistory is registered as a known type so the serializer accepts it where a base type is
''' declared. The table key is only policy_id and experiencemodification_num.
''' </summary>
<Serializable()> <KnownType(GetType(LossHistory)), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
 <DataTable("Connection_Company", "ExperienceModification", "", "policy_id", "experiencemodification_num")> _
Public Class ExperienceModification : Inherits InsTableObject : implements IStatusCode, IPDetObjWithUnitNum

#Region "Consructors"
Public Sub New()
End Sub
#End Region


#Region "Fields"
	<DataField("policy_id")> <DataMember(Name:="PolicyId", EmitDefaultValue:=False)> _
	Protected m_PolicyId As Int32 '  not nullable
	<DataField("experiencemodification_num")> <DataMember(Name:="ExperienceModificationNum", EmitDefaultValue:=False)> _
	Protected m_ExperienceModificationNum As IdValue
	<DataField("detailstatuscode_id")> <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)> _
	Protected m_DetailStatusCode As Int32 '  not nullable
	<DataField("bureautype_id")> <DataMember(Name:="BureauTypeId", EmitDefaultValue:=False)> _
	Protected m_BureauTypeId As Int32 '  not nullable
	''' <summary>
	''' EmitDefaultValue True means a factor of 0 is always written. The initializer of 1 does not
	''' run during deserialization, so a payload without Factor would give 0, not 1.
	''' </summary>
	<DataField("factor")> <DataMember(Name:="Factor", EmitDefaultValue:=True)> _
	Protected m_Factor As Decimal  = 1 '  not nullable
	<DataField("experienceratingperiodstatustype_id")> <DataMember(Name:="ExperienceRatingPeriodStatusTypeId", EmitDefaultValue:=False)> _
	Protected m_ExperienceRatingPeriodStatusTypeId As Int32 '  not nullable
	<DataField("riskidentifier")> <DataMember(Name:="RiskIdentifier", EmitDefaultValue:=False)> _
	Protected m_RiskIdentifier As String = String.Empty
	<DataField("rating_effective_date")> <DataMember(Name:="RatingEffectiveDate", EmitDefaultValue:=False)> _
	Protected m_RatingEffectiveDate As InsDateTime
	<DataField("modification_production_date")> <DataMember(Name:="ModificationProductionDate", EmitDefaultValue:=False)> _
	Protected m_ModificationProductionDate As InsDateTime
#End Region

#Region "Properties"

	''' <summary>
	''' Name of the property that represents the parent object within the policy.
	''' </summary>
	Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
		' Must equal the name passed to SetFieldValue in UnitNum. Rename both together.
		Return "ExperienceModificationNum"
	End Function

	''' <summary>
	''' Name of the field that represents the parent object within the policy.
	''' </summary>
	Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
		' Must equal the experiencemodification_num column named in the DataField and DataTable
		' attributes.
		Return "experiencemodification_num"
	End Function

	Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
		Throw New NotImplementedException
	End Sub

''' <summary>
''' <para>Wrapper property for the "policy_id" column value.</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Overridable Property PolicyId() As Int32 Implements IInsPolicyObject.PolicyId
	Get
		Return m_PolicyId
	End Get
	Set(Value As Int32)
		' NameOf keeps the change name in step if PolicyId is renamed. The other setters here pass
		' literal strings.
		SetFieldValue(m_PolicyId, Value, NameOf(PolicyId), True)
	End Set
End Property

''' <summary>
''' Private auto property with no DataField or DataMember, so it is neither stored nor serialized.
''' This matches a table key that has no policyimage_num.
''' </summary>
Private Property PolicyImageNum As Integer Implements IInsPolicyObject.PolicyImageNum

''' <summary>
''' <para>Wrapper property for the "experiencemodification_num" column value.</para>
''' <para>Primary Key (part 2)</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
    Get
        ' Lazily creates the key so callers never get Nothing. This assignment does not go through
        ' SetFieldValue.
        If m_ExperienceModificationNum Is Nothing Then
            m_ExperienceModificationNum = New IdValue
        End If
        Return m_ExperienceModificationNum
    End Get
    Set(ByVal Value As IdValue)
        SetFieldValue(m_ExperienceModificationNum, Value, "ExperienceModificationNum", True)
    End Set
End Property
''' <summary>
''' <para>Wrapper property for the "detailstatuscode_id" column value.</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property DetailStatusCode As Int32 Implements IStatusCode.StatusCode, Interfaces.IInsPolicyDetailObject.DetailStatusCode
	Get
		Return m_DetailStatusCode
	End Get
	Set(Value As Int32)
		SetFieldValue(m_DetailStatusCode, Value, NameOf(DetailStatusCode), True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "bureautype_id" column value.</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property BureauTypeId() As Int32
	Get
		Return Me.m_BureauTypeId
	End Get
	Set(ByVal Value As Int32)
		SetFieldValue(Me.m_BureauTypeId, Value, "BureauTypeId", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "factor" column value.</para>
''' <para>Database data type: Decimal</para>
''' </summary>
Public Property Factor() As Decimal
	Get
		Return Me.m_Factor
	End Get
	Set(ByVal Value As Decimal)
		SetFieldValue(Me.m_Factor, Value, "Factor", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "experienceratingperiodstatustype_id" column value.</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property ExperienceRatingPeriodStatusTypeId() As Int32
	Get
		Return Me.m_ExperienceRatingPeriodStatusTypeId
	End Get
	Set(ByVal Value As Int32)
		SetFieldValue(Me.m_ExperienceRatingPeriodStatusTypeId, Value, "ExperienceRatingPeriodStatusTypeId", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "riskidentifier" column value.</para>
''' <para>Database data type: String</para>
''' </summary>
Public Property RiskIdentifier() As String
	Get
		Return Me.m_RiskIdentifier
	End Get
	Set(ByVal Value As String)
		SetFieldValue(Me.m_RiskIdentifier, Value, "RiskIdentifier", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "rating_effective_date" column value.</para>
''' <para>Database data type: InsDateTime</para>
''' </summary>
Public Property RatingEffectiveDate() As InsDateTime
	Get
		Return Me.m_RatingEffectiveDate
	End Get
	Set(ByVal Value As InsDateTime)
		SetFieldValue(Me.m_RatingEffectiveDate, Value, "RatingEffectiveDate", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "modification_production_date" column value.</para>
''' <para>Database data type: InsDateTime</para>
''' </summary>
Public Property ModificationProductionDate() As InsDateTime
	Get
		Return Me.m_ModificationProductionDate
	End Get
	Set(ByVal Value As InsDateTime)
		SetFieldValue(Me.m_ModificationProductionDate, Value, "ModificationProductionDate", True)
	End Set
End Property

#End Region

#Region "ISerializable Methods"
''' <summary>
''' A blank or whitespace-only risk identifier becomes Nothing so it is left out of the output.
''' Empty dates are switched to their nothing state for the duration of the write.
''' </summary>
<OnSerializing()> _
Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
	If (String.IsNullOrWhiteSpace(m_RiskIdentifier)) Then m_RiskIdentifier = Nothing
	If (m_RatingEffectiveDate.IsEmpty) Then m_RatingEffectiveDate.SetToNothing()
	If (m_ModificationProductionDate.IsEmpty) Then m_ModificationProductionDate.SetToNothing()
End Sub

''' <summary>
''' Reverses the changes made before writing, so after serialization the object again holds an empty
''' string and empty dates.
''' </summary>
<OnSerialized()> _
Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
	If (m_RiskIdentifier Is Nothing) Then m_RiskIdentifier = String.Empty
	If (m_RatingEffectiveDate.IsNothing()) Then m_RatingEffectiveDate.SetToEmpty()
	If (m_ModificationProductionDate.IsNothing()) Then m_ModificationProductionDate.SetToEmpty()
End Sub

''' <summary>
''' The risk identifier arrives as Nothing when absent from the payload, since initializers do not
''' run, and is reset to an empty string. Dates read in the nothing state are set back to empty.
''' </summary>
<OnDeserialized()> _
Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
	If (m_RiskIdentifier Is Nothing) Then m_RiskIdentifier = String.Empty
	If (m_RatingEffectiveDate.IsNothing()) Then m_RatingEffectiveDate.SetToEmpty()
	If (m_ModificationProductionDate.IsNothing()) Then m_ModificationProductionDate.SetToEmpty()
End Sub
#End Region

End Class
End Namespace
