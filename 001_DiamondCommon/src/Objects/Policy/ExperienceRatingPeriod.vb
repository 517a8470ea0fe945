' Holds one period under an experience rating, keyed by the rating's number plus its own period
' number, with the period's loss histories as a child collection. Fields map to columns of the
' ExperienceRatingPeriod table and to data-contract members, and setters go through the inherited
' SetFieldValue. The three serialization callbacks keep the in-memory form and the wire form of
' the risk identifier and the two dates apart. Before writing, a blank value becomes its nothing
' form so it is left out. After writing, and after reading, it goes back to empty. Children
' exposes LossHistories by name as ExperienceRating does for its periods.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Interfaces

#End Region

Namespace Objects.Policy

    <Serializable()> _
        <KnownType(GetType(LossHistory))> _
        <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
        <DataTable("Connection_Company", "ExperienceRatingPeriod", "", New String() {"policy_id", "policyimage_num", "experiencerating_num", "experienceratingperiod_num"})> _
    Partial Public Class ExperienceRatingPeriod
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum

        ''' <summary>
        ''' Parent rating number, the same column as the key of ExperienceRating; UnitNum wraps this
        ''' field, so a period's UnitNum is its parent's number and its own number is
        ''' ExperienceRatingPeriodNum.
        ''' </summary>
        <DataField("experiencerating_num")> _
        <DataMember(Name:="ExperienceRatingNum", EmitDefaultValue:=False)> _
        Private m_ExperienceRatingNum As IdValue

        ''' <summary>
        ''' The period's own sequence number, the last of the four DataTable key columns.
        ''' </summary>
        <DataField("experienceratingperiod_num")> _
        <DataMember(Name:="ExperienceRatingPeriodNum", EmitDefaultValue:=False)> _
        Private m_ExperienceRatingPeriodNum As IdValue

        <DataField("experienceratingperiodtype_id")> _
        <DataMember(Name:="ExperienceRatingPeriodTypeId", EmitDefaultValue:=False)> _
        Protected m_ExperienceRatingPeriodTypeId As Integer

        <DataField("latest_yeartype_id")> _
        <DataMember(Name:="LatestYearTypeId", EmitDefaultValue:=False)> _
        Protected m_LatestYearTypeId As Integer

        <DataField("latest_to_yeartype_id")> _
        <DataMember(Name:="LatestToYearTypeId", EmitDefaultValue:=False)> _
        Protected m_LatestToYearTypeId As Integer

        <DataField("annualpremium")> _
        <DataMember(Name:="AnnualPremium", EmitDefaultValue:=False)> _
        Protected m_AnnualPremium As Decimal

        ''' <summary>
        ''' The override flag and the overridden amount are stored alongside AnnualPremium; nothing
        ''' in this class picks between the two amounts by the flag.
        ''' </summary>
        <DataField("overridesystemannualpremium")> _
        <DataMember(Name:="OverrideSystemAnnualPremium", EmitDefaultValue:=False)> _
        Protected m_OverrideSystemAnnualPremium As Boolean

        <DataField("overriddensystemannualpremium")> _
        <DataMember(Name:="OverriddenSystemAnnualPremium", EmitDefaultValue:=False)> _
        Protected m_OverriddenSystemAnnualPremium As Decimal

        ''' <summary>
        ''' With EmitDefaultValue False, a cap flag left at False is not written and reads back as
        ''' False.
        ''' </summary>
        <DataField("basiclimitcap")> _
        <DataMember(Name:="BasicLimitCap", EmitDefaultValue:=False)> _
        Protected m_BasicLimitCap As Boolean

        <DataField("maximumsinglelosscap")> _
        <DataMember(Name:="MaximumSingleLossCap", EmitDefaultValue:=False)> _
        Protected m_MaximumSingleLossCap As Boolean

        <DataField("bureautype_id")> _
        <DataMember(Name:="BureauTypeId", EmitDefaultValue:=False)> _
        Protected m_BureauTypeId As Integer

        <DataField("experiencemodification")> _
        <DataMember(Name:="ExperienceModification", EmitDefaultValue:=False)> _
        Protected m_ExperienceModification As Decimal

        <DataField("experienceratingperiodstatustype_id")> _
        <DataMember(Name:="ExperienceRatingPeriodStatusTypeId", EmitDefaultValue:=False)> _
        Protected m_ExperienceRatingPeriodStatusTypeId As Integer

        ''' <summary>
        ''' Kept as String.Empty in memory by the constructor and the callbacks, and set to Nothing
        ''' only while serializing.
        ''' </summary>
        <DataField("riskidentifier")> _
        <DataMember(Name:="RiskIdentifier", EmitDefaultValue:=False)> _
        Protected m_RiskIdentifier As String

        ''' <summary>
        ''' Neither date is set by the constructor; the callbacks move each one between its empty
        ''' and nothing states.
        ''' </summary>
        <DataField("rating_effective_date")> _
        <DataMember(Name:="RatingEffectiveDate", EmitDefaultValue:=False)> _
        Protected m_RatingEffectiveDate As InsDateTime

        <DataField("modification_production_date")> _
        <DataMember(Name:="ModificationProductionDate", EmitDefaultValue:=False)> _
        Protected m_ModificationProductionDate As InsDateTime

        ''' <summary>
        ''' This method does not accept optional arguments at the method level.
        ''' </summary>
        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' A blank identifier is set to Nothing so EmitDefaultValue False omits it; for
            ' example, three spaces become Nothing here and String.Empty after OnSerialized, so
            ' the spaces themselves are not kept.
            If String.IsNullOrWhiteSpace(m_RiskIdentifier) Then m_RiskIdentifier = Nothing
            ' An empty date is put into its nothing state before writing, the counterpart of the
            ' IsNothing check that reverses it afterwards.
            If m_RatingEffectiveDate.IsEmpty() Then m_RatingEffectiveDate.SetToNothing()
            If m_ModificationProductionDate.IsEmpty() Then m_ModificationProductionDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' This method does not accept optional arguments at the method level.
        ''' </summary>
        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and undoes OnSerializingMethod, so the object in memory has an
            ' empty identifier and empty dates again rather than Nothing.
            If m_RiskIdentifier Is Nothing Then m_RiskIdentifier = String.Empty
            If m_RatingEffectiveDate.IsNothing() Then m_RatingEffectiveDate.SetToEmpty()
            If m_ModificationProductionDate.IsNothing() Then m_ModificationProductionDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' This method does not accept optional arguments at the method level.
        ''' </summary>
        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The data contract deserializer does not run the constructor, so an identifier
            ' omitted from the input is still Nothing here; this restores String.Empty and the
            ' empty dates, matching a newly constructed period.
            If m_RiskIdentifier Is Nothing Then m_RiskIdentifier = String.Empty
            If m_RatingEffectiveDate.IsNothing() Then m_RatingEffectiveDate.SetToEmpty()
            If m_ModificationProductionDate.IsNothing() Then m_ModificationProductionDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' Names the parent rating's key column, which is also the column this period's UnitNum
        ''' maps to.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "experiencerating_num"
        End Function

        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "ExperienceRatingNum"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        Public Sub New()
            MyBase.New()
            ' Sets the empty-string starting state that the serialization callbacks keep up.
            m_RiskIdentifier = String.Empty
        End Sub

        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_ExperienceRatingNum Is Nothing Then m_ExperienceRatingNum = New IdValue
                Return m_ExperienceRatingNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ExperienceRatingNum, value, "ExperienceRatingNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Created on first read like UnitNum, so the period number is never returned as Nothing.
        ''' </summary>
        Public Property ExperienceRatingPeriodNum As IdValue
            Get
                If m_ExperienceRatingPeriodNum Is Nothing Then m_ExperienceRatingPeriodNum = New IdValue
                Return m_ExperienceRatingPeriodNum
            End Get
            Set(value As IdValue)
                SetFieldValue(m_ExperienceRatingPeriodNum, value, "ExperienceRatingPeriodNum", True)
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

        Public Property LatestYearTypeId As Integer
            Get
                Return (m_LatestYearTypeId)
            End Get
            Set(value As Integer)
                SetFieldValue(m_LatestYearTypeId, value, "LatestYearTypeId", True)
            End Set
        End Property

        Public Property LatestToYearTypeId As Integer
            Get
                Return (m_LatestToYearTypeId)
            End Get
            Set(value As Integer)
                SetFieldValue(m_LatestToYearTypeId, value, "LatestToYearTypeId", True)
            End Set
        End Property

        Public Property AnnualPremium As Decimal
            Get
                Return (m_AnnualPremium)
            End Get
            Set(value As Decimal)
                SetFieldValue(m_AnnualPremium, value, "AnnualPremium", True)
            End Set
        End Property

        Public Property OverrideSystemAnnualPremium As Boolean
            Get
                Return (m_OverrideSystemAnnualPremium)
            End Get
            Set(value As Boolean)
                SetFieldValue(m_OverrideSystemAnnualPremium, value, "OverrideSystemAnnualPremium", True)
            End Set
        End Property

        Public Property OverriddenSystemAnnualPremium As Decimal
            Get
                Return (m_OverriddenSystemAnnualPremium)
            End Get
            Set(value As Decimal)
                SetFieldValue(m_OverriddenSystemAnnualPremium, value, "OverriddenSystemAnnualPremium", True)
            End Set
        End Property

        Public Property BasicLimitCap As Boolean
            Get
                Return (m_BasicLimitCap)
            End Get
            Set(value As Boolean)
                SetFieldValue(m_BasicLimitCap, value, "BasicLimitCap", True)
            End Set
        End Property

        Public Property MaximumSingleLossCap As Boolean
            Get
                Return (m_MaximumSingleLossCap)
            End Get
            Set(value As Boolean)
                SetFieldValue(m_MaximumSingleLossCap, value, "MaximumSingleLossCap", True)
            End Set
        End Property

        Public Property BureauTypeId As Integer
            Get
                Return (m_BureauTypeId)
            End Get
            Set(value As Integer)
                SetFieldValue(m_BureauTypeId, value, "BureauTypeId", True)
            End Set
        End Property

        Public Property ExperienceModification As Decimal
            Get
                Return (m_ExperienceModification)
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ExperienceModification, value, "ExperienceModification", True)
            End Set
        End Property

        Public Property ExperienceRatingPeriodStatusTypeId As Integer
            Get
                Return (m_ExperienceRatingPeriodStatusTypeId)
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExperienceRatingPeriodStatusTypeId, value, "ExperienceRatingPeriodStatusTypeId", True)
            End Set
        End Property

        Public Property RiskIdentifier As String
            Get
                Return (m_RiskIdentifier)
            End Get
            Set(value As String)
                ' Nothing is accepted here; OnSerializedMethod and OnDeserializedMethod turn it
                ' into String.Empty, but only at those points.
                SetFieldValue(m_RiskIdentifier, value, "RiskIdentifier", True)
            End Set
        End Property

        Public Property RatingEffectiveDate As InsDateTime
            Get
                ' Returned as stored, with no lazy creation, unlike the IdValue getters.
                Return m_RatingEffectiveDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_RatingEffectiveDate, value, "RatingEffectiveDate", True)
            End Set
        End Property

        Public Property ModificationProductionDate As InsDateTime
            Get
                Return m_ModificationProductionDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ModificationProductionDate, value, "ModificationProductionDate", True)
            End Set
        End Property

        ''' <summary>
        ''' An empty collection is created and kept on first read, so losses added to it belong to
        ''' this period.
        ''' </summary>
        Public Property LossHistories As InsCollection(Of LossHistory)
            Get
                If m_LossHistories Is Nothing Then
                    m_LossHistories = New InsCollection(Of LossHistory)
                End If
                Return (m_LossHistories)
            End Get
            Set(value As InsCollection(Of LossHistory))
                ' As with the rating's period collection, replacing the list passes False to
                ' SetFieldValue.
                SetFieldValue(m_LossHistories, value, "LossHistories", False)
            End Set
        End Property

        ''' <summary>
        ''' Not binary-serialized and not a data member, so it is rebuilt by Children after
        ''' deserialization.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of ExperienceRatingPeriod)
        <DataMember(Name:="LossHistories", EmitDefaultValue:=False)>
        Protected m_LossHistories As InsCollection(Of LossHistory)
        ''' <summary>
        ''' Built once per instance on top of the base class's Children, adding LossHistories with a
        ''' getter and a setter that goes through the property.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ExperienceRatingPeriod)(MyBase.Children)
                    m_Children.Add(Of InsCollection(Of LossHistory))("LossHistories", Function(x) x.LossHistories, Sub(x, y) x.LossHistories = y)
                End If
                Return m_Children
            End Get
        End Property

    End Class

End Namespace
