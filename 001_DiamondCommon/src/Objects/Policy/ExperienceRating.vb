' Holds one experience-rating record of a policy image as a serializable detail object whose
' fields map to columns of the ExperienceRating table and to data-contract members. Each property
' setter goes through the inherited SetFieldValue with the member's contract name. Getters for the
' key and the period collection create an empty instance on first read, so callers get an object
' rather than Nothing. The ExperienceRatingPeriods collection is also registered by name in
' Children, so code that only sees the base type can get and replace it through the two lambdas.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects.Policy

	<Serializable()> _
		<KnownType(GetType(ExperienceRatingPeriod))> _
		<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
		<DataTable("Connection_Company", "ExperienceRating", "", New String() {"policy_id", "policyimage_num", "experiencerating_num"})> _
	Partial Public Class ExperienceRating
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum


		''' <summary>
		''' Own sequence number of the record, the last of the three DataTable key columns after
		''' policy_id and policyimage_num; it is private, so subclasses reach it only through
		''' UnitNum.
		''' </summary>
		<DataField("experiencerating_num")> _
		<DataMember(Name:="ExperienceRatingNum", EmitDefaultValue:=False)> _
		Private m_ExperienceRatingNum As IdValue

		''' <summary>
		''' Like every DataMember here, EmitDefaultValue False leaves the member out of the output
		''' when it holds its default, so a PackagePartNum of 0 is not written and reads back as 0.
		''' </summary>
		<DataField("packagepart_num")> _
		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Protected m_PackagePartNum As Integer

		<DataField("experienceratingtype_id")> _
		<DataMember(Name:="ExperienceRatingTypeId", EmitDefaultValue:=False)> _
		Protected m_ExperienceRatingTypeId As Integer

		<DataField("experienceratingperiodtype_id")> _
		<DataMember(Name:="ExperienceRatingPeriodTypeId", EmitDefaultValue:=False)> _
		Protected m_ExperienceRatingPeriodTypeId As Integer

		<DataField("lossdevelopmentfactortype_id")> _
		<DataMember(Name:="LossDevelopmentFactorTypeId", EmitDefaultValue:=False)> _
		Protected m_LossDevelopmentFactorTypeId As Integer

		<DataField("lossdevelopmenttype_id")> _
		<DataMember(Name:="LossDevelopmentTypeId", EmitDefaultValue:=False)> _
		Protected m_LossDevelopmentTypeId As Integer

		''' <summary>
		''' A BasicLimitsPremium of 0 is omitted on serialization and comes back as 0, so a zero and
		''' an absent value cannot be told apart after a round trip.
		''' </summary>
		<DataField("basiclimitspremium")> _
		<DataMember(Name:="BasicLimitsPremium", EmitDefaultValue:=False)> _
		Protected m_BasicLimitsPremium As Decimal

		<DataField("includablelosses")> _
		<DataMember(Name:="IncludableLosses", EmitDefaultValue:=False)> _
		Protected m_IncludableLosses As Decimal

		<DataField("credibility")> _
		<DataMember(Name:="Credibility", EmitDefaultValue:=False)> _
		Protected m_Credibility As Decimal

		<DataField("qualifiesforexperiencerating")> _
		<DataMember(Name:="QualifiesForExperienceRating", EmitDefaultValue:=False)> _
		Protected m_QualifiesForExperienceRating As Boolean

		''' <summary>
		''' Each ExperienceRatingPeriod also maps an experiencemodification and an
		''' experienceratingperiodtype_id column, and nothing in this class copies values between
		''' this record and its periods.
		''' </summary>
		<DataField("experiencemodification")> _
		<DataMember(Name:="ExperienceModification", EmitDefaultValue:=False)> _
		Protected m_ExperienceModification As Decimal


		''' <summary>
		''' No field is set here; UnitNum and ExperienceRatingPeriods get their instances from the
		''' lazy getters.
		''' </summary>
		Public Sub New()
			MyBase.New()
        End Sub

        ''' <summary>
        ''' Returns the contract name of this record's own key member, the same name the UnitNum
        ''' setter passes to SetFieldValue.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "ExperienceRatingNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "experiencerating_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' The getter stores a new IdValue directly in the field, not through SetFieldValue, so the
        ''' first read never goes through the setter path.
        ''' </summary>
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
				If m_ExperienceRatingNum Is Nothing Then m_ExperienceRatingNum = New IdValue
				Return m_ExperienceRatingNum
			End Get
            Set(value As IdValue)
				' Scalar setters here pass True as the last SetFieldValue argument, and the
				' collection setter passes False.
				SetFieldValue(m_ExperienceRatingNum, value, "ExperienceRatingNum", True)
			End Set
        End Property

		Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return (m_PackagePartNum)
			End Get
			Set(value As Integer)
				SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		Public Property ExperienceRatingTypeId As Integer
			Get
				Return (m_ExperienceRatingTypeId)
			End Get
			Set(value As Integer)
				SetFieldValue(m_ExperienceRatingTypeId, value, "ExperienceRatingTypeId", True)
			End Set
		End Property

		Public Property ExperienceRatingPeriodTypeId As Integer
			Get
				Return (m_ExperienceRatingPeriodTypeId)
			End Get
			Set(value As Integer)
				SetFieldValue(m_ExperienceRatingPeriodTypeId, value, "ExperienceRatingPeriodTypeId", True)
			End Set
		End Property

		Public Property LossDevelopmentFactorTypeId As Integer
			Get
				Return (m_LossDevelopmentFactorTypeId)
			End Get
			Set(value As Integer)
				SetFieldValue(m_LossDevelopmentFactorTypeId, value, "LossDevelopmentFactorTypeId", True)
			End Set
		End Property

		Public Property LossDevelopmentTypeId As Integer
			Get
				Return (m_LossDevelopmentTypeId)
			End Get
			Set(value As Integer)
				SetFieldValue(m_LossDevelopmentTypeId, value, "LossDevelopmentTypeId", True)
			End Set
		End Property

		Public Property BasicLimitsPremium As Decimal
			Get
				Return (m_BasicLimitsPremium)
			End Get
			Set(value As Decimal)
				SetFieldValue(m_BasicLimitsPremium, value, "BasicLimitsPremium", True)
			End Set
		End Property

		Public Property IncludableLosses As Decimal
			Get
				Return (m_IncludableLosses)
			End Get
			Set(value As Decimal)
				SetFieldValue(m_IncludableLosses, value, "IncludableLosses", True)
			End Set
		End Property

		Public Property Credibility As Decimal
			Get
				Return (m_Credibility)
			End Get
			Set(value As Decimal)
				SetFieldValue(m_Credibility, value, "Credibility", True)
			End Set
		End Property

		Public Property QualifiesForExperienceRating As Boolean
			Get
				Return m_QualifiesForExperienceRating
			End Get
			Set
				SetFieldValue(m_QualifiesForExperienceRating, Value, "QualifiesForExperienceRating", True)
			End Set
		End Property

		Public Property ExperienceModification As Decimal
			Get
				Return m_ExperienceModification
			End Get
			Set
				SetFieldValue(m_ExperienceModification, Value, "ExperienceModification", True)
			End Set
		End Property

		''' <summary>
		''' On first read an empty collection is created and kept, so adding periods to the returned
		''' collection changes this record.
		''' </summary>
		Public Property ExperienceRatingPeriods As InsCollection(Of ExperienceRatingPeriod)
			Get
				If m_ExperienceRatingPeriods Is Nothing Then
					m_ExperienceRatingPeriods = New InsCollection(Of ExperienceRatingPeriod)
				End If
				Return (m_ExperienceRatingPeriods)
			End Get
			Set(value As InsCollection(Of ExperienceRatingPeriod))
				' Replacing the collection passes False, unlike the scalar setters.
				SetFieldValue(m_ExperienceRatingPeriods, value, "ExperienceRatingPeriods", False)
			End Set
		End Property


		''' <summary>
		''' NonSerialized keeps the cache out of binary serialization, and without a DataMember it
		''' is not in the data contract either, so after deserialization it is Nothing and Children
		''' rebuilds it.
		''' </summary>
		<NonSerialized()> Private m_Children As Children(Of ExperienceRating)
		<DataMember(Name:="ExperienceRatingPeriods", EmitDefaultValue:=False)>
		Protected m_ExperienceRatingPeriods As InsCollection(Of ExperienceRatingPeriod)
		''' <summary>
		''' Built once per instance: it wraps the base class's Children and adds the period
		''' collection, so callers see the inherited entries plus ExperienceRatingPeriods.
		''' </summary>
		Public Overrides ReadOnly Property Children() As Children
			Get
				If m_Children Is Nothing Then
					m_Children = New Children(Of ExperienceRating)(MyBase.Children)
					' The setter lambda assigns through the property, so a replacement made
					' through Children also goes through SetFieldValue.
					m_Children.Add(Of InsCollection(Of ExperienceRatingPeriod))("ExperienceRatingPeriods", Function(x) x.ExperienceRatingPeriods, Sub(x, y) x.ExperienceRatingPeriods = y)
				End If
				Return m_Children
			End Get
		End Property

		''' <summary>
		''' This method does not accept optional arguments at the method level.
		''' </summary>
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub


		''' <summary>
		''' This method does not accept optional arguments at the method level.
		''' </summary>
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub

		''' <summary>
		''' This method does not accept optional arguments at the method level.
		''' </summary>
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
	End Class

End Namespace
