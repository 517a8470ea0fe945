Imports System.Linq
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

    ''' <summary>
    ''' Stores data related to inclusions or exclusions risk policy detail
    ''' </summary>
    <Serializable(), KnownType(GetType(InclusionExclusionScheduledItem)), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
    <DataTable("Connection_Company", "InclusionExclusion", "", {"policy_id", "policyimage_num", "inclusionexclusion_num"})>
    Partial Public Class InclusionExclusion
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackagePartNum
        Implements Interfaces.IPDetObjWithUnitNum


        ''' <summary>
        ''' Members marked EmitDefaultValue:=False are left out of the payload while they hold their
        ''' type's default. A zero Int32 or a False Boolean is therefore not written, and the reader
        ''' ends up with the same default.
        ''' </summary>
        <DataField("packagepart_num")>
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
        Protected m_PackagePartNum As Int32

        ''' <summary>
        ''' Part of the row key together with policy_id and policyimage_num, as listed in the
        ''' DataTable attribute. The data contract serializer does not run field initializers, so a
        ''' deserialized instance can hold Nothing here. Read it through the property, which
        ''' recreates it.
        ''' </summary>
        <DataField("inclusionexclusion_num")>
        <DataMember(Name:="InclusionExclusionNum", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionNum As New IdValue

        <DataField("inclusionexclusiontype_id")>
        <DataMember(Name:="InclusionExclusionTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionTypeId As Int32

        <DataField("inclusionexclusionparenttype_id")>
        <DataMember(Name:="InclusionExclusionParentTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionParentTypeId As Int32

        <DataField("unit_num")>
        <DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
        Protected m_UnitNum As Int32

        <DataField("inclusionexclusioncategorytype_id")>
        <DataMember(Name:="InclusionExclusionCategoryTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionCategoryTypeId As Int32

        ''' <summary>
        ''' Holds String.Empty in memory. The serialization hooks turn a blank value into Nothing
        ''' only while writing, so blank descriptions are left out of the payload.
        ''' </summary>
        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String = String.Empty

        <DataField("inclusionexclusionliabilitycoveragetype_id")>
        <DataMember(Name:="InclusionExclusionLiabilityCoverageTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionLiabilityCoverageTypeId As Int32

        <DataField("other_insurance_ends_date")>
        <DataMember(Name:="OtherInsuranceEndsDate", EmitDefaultValue:=False)>
        Protected m_OtherInsuranceEndsDate As InsDateTime

        <DataField("limit_of_the_other_insurance")>
        <DataMember(Name:="LimitOfTheOtherInsurance", EmitDefaultValue:=False)>
        Protected m_LimitOfTheOtherInsurance As Int32

        <DataField("number_of_days_notice")>
        <DataMember(Name:="NumberOfDaysNotice", EmitDefaultValue:=False)>
        Protected m_NumberOfDaysNotice As Int32

        <DataField("inclusionexclusionprogramtype_id")>
        <DataMember(Name:="InclusionExclusionProgramTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionProgramTypeId As Int32

        <DataField("collapse_hazard")>
        <DataMember(Name:="CollapseHazard", EmitDefaultValue:=False)>
        Protected m_CollapseHazard As Boolean

        <DataField("explosion_hazard")>
        <DataMember(Name:="ExplosionHazard", EmitDefaultValue:=False)>
        Protected m_ExplosionHazard As Boolean

        <DataField("structural_property_damage_hazard")>
        <DataMember(Name:="StructuralPropertyDamageHazard", EmitDefaultValue:=False)>
        Protected m_StructuralPropertyDamageHazard As Boolean

        <DataField("underground_property_damage_hazard")>
        <DataMember(Name:="UndergroundPropertyDamageHazard", EmitDefaultValue:=False)>
        Protected m_UndergroundPropertyDamageHazard As Boolean

        <DataField("vacancy_changes_percent")>
        <DataMember(Name:="VacancyChangesPercent", EmitDefaultValue:=False)>
        Protected m_VacancyChangesPercent As Int32

        <DataField("inclusionexclusioncoverageappliestotype_id")>
        <DataMember(Name:="InclusionExclusionCoverageAppliesToTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionCoverageAppliesToTypeId As Int32 ' Part I - Who computer or selected facility coverage applies to

        <DataField("inclusionexclusioncoveragetype_id")>
        <DataMember(Name:="InclusionExclusionCoverageTypeId", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionCoverageTypeId As Int32 ' Part II - One or more of these coverages

        <DataField("due_by_date")>
        <DataMember(Name:="DueByDate", EmitDefaultValue:=False)>
        Protected m_DueByDate As InsDateTime

        ''' <summary>
        ''' The contract name GaragingInfo differs from the column garaging_info_obtained and from
        ''' this field's name. The DataMember name alone fixes what service clients see, so renaming
        ''' the field or column does not change the wire format.
        ''' </summary>
        <DataField("garaging_info_obtained")>
        <DataMember(Name:="GaragingInfo", EmitDefaultValue:=False)>
        Protected m_GaragingInfo As Boolean

        <DataField("blanketratingoptiontype_id")>
        <DataMember(Name:="BlanketRatingOptionTypeId", EmitDefaultValue:=False)>
        Protected m_BlanketRatingOptionTypeId As Int32

        <DataField("manual_premium")>
        <DataMember(Name:="ManualPremium", EmitDefaultValue:=False)>
        Protected m_ManualPremium As Int32


        <DataField("blanket_waiver_of_subrogation")>
        <DataMember(Name:="BlanketWaiverOfSubrogation", EmitDefaultValue:=False)>
        Protected m_BlanketWaiverOfSubrogation As Boolean

        <DataField("named_insured")>
        <DataMember(Name:="NamedInsured", EmitDefaultValue:=False)>
        Protected m_NamedInsured As String = String.Empty

        ''' <summary>
        ''' Field initializers such as String.Empty and New IdValue run only when an object is built
        ''' here. Deserialized instances bypass this constructor, which is why the lazy getters and
        ''' OnDeserializedMethod fill in defaults.
        ''' </summary>
        Public Sub New()
        End Sub

        ''' <summary>
        ''' Gets or Sets the package part number where the inclusion/exclusion belongs
        ''' </summary>
        Public Property PackagePartNum() As Int32 Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the unique inclusion/exclusion number
        ''' </summary>
        Private Property InclusionExclusionNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' A deserialized instance may hold Nothing when the member was omitted from the
                ' payload. Creating the IdValue here means callers always get a non-Nothing value.
                If m_InclusionExclusionNum Is Nothing Then
                    m_InclusionExclusionNum = New IdValue()
                End If
                Return m_InclusionExclusionNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_InclusionExclusionNum, value, "InclusionExclusionNum", True)
            End Set
        End Property


        ''' <summary>
        ''' Gets or Sets the type of inclusion/exclusion which company lookup value defined at XX. About the lookup value
        ''' </summary>
        Public Property InclusionExclusionTypeId() As Int32
            Get
                Return m_InclusionExclusionTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InclusionExclusionTypeId, value, "InclusionExclusionTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' Gets or Sets the type of parent of the inclusion/exclusion which company lookup value defined at XX. About the lookup value
        ''' </summary>
        Public Property InclusionExclusionParentTypeId() As Int32
            Get
                Return m_InclusionExclusionParentTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InclusionExclusionParentTypeId, value, "InclusionExclusionParentTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the id value of the parent of the inclusion/exclusion
        ''' </summary>
        Public Property UnitNum() As Int32
            Get
                Return m_UnitNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_UnitNum, value, "UnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the category of inclusion/exclusion of the parent of the inclusion/exclusion which company lookup value defined at XX. About the lookup value
        ''' </summary>
        Public Property InclusionExclusionCategoryTypeId() As Int32
            Get
                Return m_InclusionExclusionCategoryTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InclusionExclusionCategoryTypeId, value, "InclusionExclusionCategoryTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the description of the inclusion/exclusion
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets type of coverage of the inclusion/exclusion which company lookup value defined at XX. About the lookup value
        ''' </summary>
        Public Property InclusionExclusionLiabilityCoverageTypeId() As Int32
            Get
                Return m_InclusionExclusionLiabilityCoverageTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InclusionExclusionLiabilityCoverageTypeId, value, "InclusionExclusionLiabilityCoverageTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the date the other insurance would end
        ''' </summary>
        Public Property OtherInsuranceEndsDate() As InsDateTime
            Get
                Return m_OtherInsuranceEndsDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_OtherInsuranceEndsDate, value, "OtherInsuranceEndsDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the limit of other insurance combined with the amount of insurance provided by the policy can apply
        ''' </summary>
        Public Property LimitOfTheOtherInsurance() As Int32
            Get
                Return m_LimitOfTheOtherInsurance
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_LimitOfTheOtherInsurance, value, "LimitOfTheOtherInsurance", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the number of days of the first named insured can give for notice of cancelation to the other named insureds.
        ''' </summary>
        Public Property NumberOfDaysNotice() As Int32
            Get
                Return m_NumberOfDaysNotice
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_NumberOfDaysNotice, value, "NumberOfDaysNotice", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the type of program of the inclusion/exclusion which company lookup value defined at XX About the lookup value
        ''' </summary>
        Public Property InclusionExclusionProgramTypeId() As Int32
            Get
                Return m_InclusionExclusionProgramTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InclusionExclusionProgramTypeId, value, "InclusionExclusionProgramTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets if the inclusion/exclusion would cover the collapse hazard
        ''' </summary>
        Public Property CollapseHazard() As Boolean
            Get
                Return m_CollapseHazard
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_CollapseHazard, value, "CollapseHazard", True)
            End Set
        End Property


        ''' <summary>
        ''' Gets or Sets if the inclusion/exclusion would cover the explosion hazard
        ''' </summary>
        Public Property ExplosionHazard() As Boolean
            Get
                Return m_ExplosionHazard
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExplosionHazard, value, "ExplosionHazard", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets if the inclusion/exclusion would cover the structural property damage hazard
        ''' </summary>
        Public Property StructuralPropertyDamageHazard() As Boolean
            Get
                Return m_StructuralPropertyDamageHazard
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_StructuralPropertyDamageHazard, value, "StructuralPropertyDamageHazard", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets if the inclusion/exclusion would cover the underground property evacuation hazard
        ''' </summary>
        Public Property UndergroundPropertyDamageHazard() As Boolean
            Get
                Return m_UndergroundPropertyDamageHazard
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UndergroundPropertyDamageHazard, value, "UndergroundPropertyDamageHazard", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the percent of vacancy for which the inclusion/exclusion would cover
        ''' </summary>
        Public Property VacancyChangesPercent() As Int32
            Get
                Return m_VacancyChangesPercent
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_VacancyChangesPercent, value, "VacancyChangesPercent", True)
            End Set
        End Property


        ''' <summary>
        '''  Gets or Sets the type of coverage appliestoof the inclusion/exclusion which company lookup value defined at XX. About the lookup value
        ''' </summary>
        Public Property InclusionExclusionCoverageAppliesToTypeId() As Int32 ' Part I - Who computer or selected facility coverage applies to
            Get
                Return m_InclusionExclusionCoverageAppliesToTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InclusionExclusionCoverageAppliesToTypeId, value, "InclusionExclusionCoverageAppliesToTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' Gets or Sets the type of coverage of the inclusion/exclusion which company lookup value defined at XX. About the lookup value
        ''' </summary>
        Public Property InclusionExclusionCoverageTypeId() As Int32 ' Part II - One or more of these coverages
            Get
                Return m_InclusionExclusionCoverageTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_InclusionExclusionCoverageTypeId, value, "InclusionExclusionCoverageTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets the Due By date
        ''' </summary>
        Public Property DueByDate() As InsDateTime
            Get
                Return m_DueByDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_DueByDate, value, "DueByDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Gets or Sets if the garaging info is obtained
        ''' </summary>
        Public Property GaragingInfo() As Boolean
            Get
                Return m_GaragingInfo
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_GaragingInfo, value, "GaragingInfo", True)
            End Set
        End Property

        Public Property BlanketRatingOptionTypeId() As Int32
            Get
                Return m_BlanketRatingOptionTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_BlanketRatingOptionTypeId, value, "BlanketRatingOptionTypeId", True)
            End Set
        End Property

        Public Property ManualPremium() As Int32
            Get
                Return m_ManualPremium
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(m_ManualPremium, value, "ManualPremium", True)
            End Set
        End Property
        Public Property BlanketWaiverOfSubrogation() As Boolean
            Get
                Return m_BlanketWaiverOfSubrogation
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_BlanketWaiverOfSubrogation, value, "BlanketWaiverOfSubrogation", True)
            End Set
        End Property

        Public Property NamedInsured As String
            Get
                Return m_NamedInsured
            End Get
            Set(value As String)
                SetFieldValue(m_NamedInsured, value, "NamedInsured", True)
            End Set
        End Property

        ''' <summary>
        ''' Link rows are keyed by this object's table key plus state_id. The second list names the
        ''' extra columns kept on each link row, packagepart_num among them.
        ''' </summary>
        <LinkTable("InclusionExclusionStateLink", {"policy_id", "policyimage_num", "inclusionexclusion_num", "state_id"},
              {"detailstatuscode_id", "packagepart_num", "added_date", "pcadded_date", "last_modified_date"})>
        Public Property States() As InsCollection(Of InclusionExclusionState)
            Get
                ' Never returns Nothing. An empty collection is created on first read, so callers
                ' can add states without a null check.
                If m_States Is Nothing Then
                    m_States = New InsCollection(Of InclusionExclusionState)()
                End If
                Return m_States
            End Get
            Set(ByVal value As InsCollection(Of InclusionExclusionState))
                SetFieldValue(m_States, value, "States", False)
            End Set
        End Property

        Public Property InclusionExclusionScheduledItems() As InsCollection(Of InclusionExclusionScheduledItem)
            Get
                ' Same lazy creation as States. Reading the property is enough to leave an empty
                ' collection in place.
                If m_InclusionExclusionScheduledItems Is Nothing Then
                    m_InclusionExclusionScheduledItems = New InsCollection(Of InclusionExclusionScheduledItem)()
                End If
                Return m_InclusionExclusionScheduledItems
            End Get
            Set(ByVal value As InsCollection(Of InclusionExclusionScheduledItem))
                SetFieldValue(m_InclusionExclusionScheduledItems, value, "InclusionExclusionScheduledItems", False)
            End Set
        End Property

        <NonSerialized()>
        Private m_Children As Children(Of InclusionExclusion)
        <DataMember(Name:="InclusionExclusionScheduledItems", EmitDefaultValue:=False)>
        Protected m_InclusionExclusionScheduledItems As InsCollection(Of InclusionExclusionScheduledItem)
        <DataMember(Name:="States", EmitDefaultValue:=False)>
        Protected m_States As InsCollection(Of InclusionExclusionState)
        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once per instance on first access and chained to the base class children,
                ' so children registered by the base stay included. The field is NonSerialized, so
                ' a deserialized copy rebuilds the list here rather than carrying one over.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of InclusionExclusion)(MyBase.Children)

                    ' Add child collections and reference properties to the children object 
                    m_Children.Add(Of InsCollection(Of InclusionExclusionState))("States", Function(x) x.States, Sub(x, y) x.States = y)
                    ' Each child is registered by name with a getter and a setter. A child
                    ' collection added to this class is reached through Children only if it gets
                    ' its own entry here.
                    m_Children.Add(Of InsCollection(Of InclusionExclusionScheduledItem))("InclusionExclusionScheduledItems", Function(x) x.InclusionExclusionScheduledItems, Sub(x, y) x.InclusionExclusionScheduledItems = y)

                End If
                Return m_Children
            End Get
        End Property


        ''' <summary>
        ''' Repeats the column named in the DataField on m_InclusionExclusionNum. The string is
        ''' written out separately, so renaming the column there does not update it.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
            Return "inclusionexclusion_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Repeats the name of the Private InclusionExclusionNum property and of its SetFieldValue
        ''' call. Renaming the property does not update this string.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
            Return "InclusionExclusionNum"
        End Function

        <OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
            ' Runs just before writing. Empty or whitespace-only descriptions become Nothing so
            ' that EmitDefaultValue:=False leaves them out. Empty dates are switched to their
            ' IsNothing state.
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_OtherInsuranceEndsDate.IsEmpty Then m_OtherInsuranceEndsDate.SetToNothing()
            If m_DueByDate.IsEmpty Then m_DueByDate.SetToNothing()
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
            ' Runs after writing and undoes OnSerializingMethod, so the object keeps String.Empty
            ' and empty dates once serialized. A description holding only spaces, for example "
            ' ", becomes Nothing and then String.Empty, not its old value.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_OtherInsuranceEndsDate.IsNothing Then m_OtherInsuranceEndsDate.SetToEmpty()
            If m_DueByDate.IsNothing Then m_DueByDate.SetToEmpty()
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Omitted members arrive as Nothing because no constructor or initializer ran. This
            ' restores String.Empty and empty dates, so code reading Description never sees
            ' Nothing.
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_OtherInsuranceEndsDate.IsNothing Then m_OtherInsuranceEndsDate.SetToEmpty()
            If m_DueByDate.IsNothing Then m_DueByDate.SetToEmpty()
        End Sub


    End Class

End Namespace
