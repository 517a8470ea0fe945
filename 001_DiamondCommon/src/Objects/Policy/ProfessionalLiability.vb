' Holds one professional liability detail row of a policy image as a persisted, serializable
' object. Each backing field carries a DataField column name for the ProfessionalLiability table
' and a DataMember name for data contract serialization. Every setter goes through the inherited
' SetFieldValue with that member name instead of assigning the field directly. The constructor
' seeds the strings with String.Empty and a few numbers with non-zero starting values, and three
' serialization callbacks keep that shape around the wire format: blanks become Nothing just
' before writing and turn back into String.Empty after writing and after reading. The address and
' the coverage list are not columns of this row; they are reached through link tables and exposed
' for generic traversal through Children.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
    <Serializable()> _
    <System.Runtime.Serialization.KnownType(GetType(Coverage))> _
    <System.Runtime.Serialization.DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "ProfessionalLiability", "", "policy_id", "policyimage_num", "professionalliability_num")> _
    Partial Public Class ProfessionalLiability
        Inherits Diamond.Common.Objects.InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum _
        , Interfaces.IPDetObjWithPackageUnitNum _
        , IObjWithLinkNumber _
        , IPDetObjWithAddedDeletedImageNum

        ''' <summary>
        ''' Seeds every String field with String.Empty, so a new object never returns Nothing from
        ''' those getters; the OnSerialized and OnDeserialized callbacks below restore the same
        ''' state after writing or reading. Assigning Nothing to the Decimal fields ManualPremium
        ''' and Rate yields 0D, the same value an untouched Decimal has.
        ''' </summary>
        Public Sub New()
            MyBase.New()
            m_PrimaryPolicyNum = String.Empty
            m_LinkNumber = String.Empty
            m_Calculation = String.Empty
            m_ConsentToRateExplanation = String.Empty
            m_ConsentToRateCoverageEliminated = String.Empty
            m_ConsentToRateCoverageInvolved = String.Empty
            m_IndividualRiskFilingExplanation = String.Empty
            m_NameOfProfessional = String.Empty
            m_ProfessionOfInsured = String.Empty
            m_TypeOfNurse = String.Empty
            m_TypeOfProfession = String.Empty
            m_ManuallyRated = False
            m_ManualPremium = Nothing
            m_Rate = Nothing
            ' CoverageBasisTypeId starts at 1 rather than the Integer default 0; its DataMember
            ' emits default values, so this starting value is always written.
            m_CoverageBasisTypeId = 1
            m_NumberOfPersons = 0
            m_Description = String.Empty
            ' The six per-million premiums start at -1, not the Decimal default 0, so a value
            ' nobody has set reads as -1 and stays distinguishable from an explicit 0.
            m_FirstMillionPremium = -1
            m_SecondMillionPremium = -1
            m_ThirdMillionPremium = -1
            m_FourthMillionPremium = -1
            m_FifthMillionPremium = -1
            m_OverFifthMillionPremium = -1
        End Sub

        ''' <summary>
        ''' Returns the wire name used by the DataMember on m_ProfessionalLiabilityNum, the field
        ''' behind UnitNum; the two strings must stay in step if either is renamed.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
            Return "ProfessionalLiabilityNum"
        End Function

        ''' <summary>
        ''' Returns the column name from the DataField on the same field, which is also the third
        ''' key column in the DataTable attribute on this class.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
            Return "professionalliability_num"
        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        End Sub

        ''' <summary>
        ''' Backing field for UnitNum and the row's third key column; the DataField and DataMember
        ''' names here are the ones returned by the two name functions above.
        ''' </summary>
        <DataField("professionalliability_num")> _
        <System.Runtime.Serialization.DataMember(Name:="ProfessionalLiabilityNum", EmitDefaultValue:=False)> _
        Protected m_ProfessionalLiabilityNum As IdValue
        ''' <summary>
        ''' The getter creates an empty IdValue on first read, so callers can dereference UnitNum
        ''' without a null check. If the field is Nothing after a set, the next read creates a fresh
        ''' IdValue again.
        ''' </summary>
        Public Overloads Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_ProfessionalLiabilityNum Is Nothing Then
                    m_ProfessionalLiabilityNum = New IdValue
                End If
                Return m_ProfessionalLiabilityNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_ProfessionalLiabilityNum, value, "ProfessionalLiabilityNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Plain Integer display number, separate from the IdValue key in UnitNum; with
        ''' EmitDefaultValue False a 0 is left out of the output and reads back as 0.
        ''' </summary>
        <DataField("professionalliability_display_num")> _
        <System.Runtime.Serialization.DataMember(Name:="ProfessionalLiabilityDisplayNum", EmitDefaultValue:=False)> _
        Protected m_ProfessionalLiabilityDisplayNum As Integer
        Public Overloads Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_ProfessionalLiabilityDisplayNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProfessionalLiabilityDisplayNum, value, "ProfessionalLiabilityDisplayNum", True)
            End Set
        End Property

        ''' <summary>
        ''' packagepart_num also appears among the extra columns of both link tables declared on
        ''' Address and Coverages below.
        ''' </summary>
        <DataField("packagepart_num")> _
        <System.Runtime.Serialization.DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer
        Public Overloads Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Created lazily like UnitNum, so code going through IPDetObjWithPackageUnitNum never
        ''' reads Nothing from this property.
        ''' </summary>
        <DataField("package_unit_num")> _
        <System.Runtime.Serialization.DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue
        Public Overloads Property PackageUnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        ''' <summary>
        ''' With EmitDefaultValue False, a False value is left out of the output and comes back as
        ''' False anyway, because that is the Boolean default.
        ''' </summary>
        <DataField("businessnotownedbyinsured")> _
        <System.Runtime.Serialization.DataMember(Name:="BusinessNotOwnedByInsured", EmitDefaultValue:=False)> _
        Protected m_BusinessNotOwnedByInsured As Boolean
        Public Overloads Property BusinessNotOwnedByInsured() As Boolean
            Get
                Return m_BusinessNotOwnedByInsured
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_BusinessNotOwnedByInsured, value, "BusinessNotOwnedByInsured", True)
            End Set
        End Property

        ''' <summary>
        ''' The first of the twelve string fields handled by the serialization callbacks: blank or
        ''' whitespace text is written as absent and read back as String.Empty.
        ''' </summary>
        <DataField("prim_policy_num")> _
        <System.Runtime.Serialization.DataMember(Name:="PrimaryPolicyNum", EmitDefaultValue:=False)> _
        Protected m_PrimaryPolicyNum As String
        Public Overloads Property PrimaryPolicyNum() As String
            Get
                Return m_PrimaryPolicyNum
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_PrimaryPolicyNum, value, "PrimaryPolicyNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal amounts like this one are omitted when 0. Because data contract deserialization
        ''' does not run the constructor, an omitted amount comes back as the Decimal default 0,
        ''' which matches what was written.
        ''' </summary>
        <DataField("receipts")> _
        <System.Runtime.Serialization.DataMember(Name:="Receipts", EmitDefaultValue:=False)> _
        Protected m_Receipts As Decimal
        Public Overloads Property Receipts() As Decimal
            Get
                Return m_Receipts
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Receipts, value, "Receipts", True)
            End Set
        End Property

        ''' <summary>
        ''' This id, CoverageCodeVersionId, LiabilityTypeId and ProfessionalTypeId are separate
        ''' Integer columns. Nothing in this class validates them or links one to another, and each
        ''' defaults to 0.
        ''' </summary>
        <DataField("professionalliabilitytype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="ProfessionalLiabilityTypeId", EmitDefaultValue:=False)> _
        Protected m_ProfessionalLiabilityTypeId As Integer
        Public Overloads Property ProfessionalLiabilityTypeId() As Integer
            Get
                Return m_ProfessionalLiabilityTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProfessionalLiabilityTypeId, value, "ProfessionalLiabilityTypeId", True)
            End Set
        End Property

        <DataField("coveragecodeversion_id")> _
        <System.Runtime.Serialization.DataMember(Name:="CoverageCodeVersionId", EmitDefaultValue:=False)> _
        Protected m_CoverageCodeVersionId As Integer
        Public Overloads Property CoverageCodeVersionId() As Integer
            Get
                Return m_CoverageCodeVersionId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageCodeVersionId, value, "CoverageCodeVersionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements IObjWithLinkNumber. It starts as String.Empty and is returned to String.Empty
        ''' after each serialization, even if it held only whitespace before.
        ''' </summary>
        <DataField("linknumber")> _
        <System.Runtime.Serialization.DataMember(Name:="LinkNumber", EmitDefaultValue:=False)> _
        Protected m_LinkNumber As String
        Public Overloads Property LinkNumber() As String Implements IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Created lazily on first read, in the same way as UnitNum and PackageUnitNum.
        ''' </summary>
        <DataField("coverage_id")> _
        <System.Runtime.Serialization.DataMember(Name:="CoverageId", EmitDefaultValue:=False)> _
        Protected m_CoverageId As IdValue
        Public Overloads Property CoverageId() As IdValue
            Get
                If m_CoverageId Is Nothing Then m_CoverageId = New IdValue
                Return m_CoverageId
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_CoverageId, value, "CoverageId", True)
            End Set
        End Property

        ''' <summary>
        ''' Premium, PremiumChangeWritten, PremiumFullterm and PremiumWritten are independent stored
        ''' amounts; no getter or setter in this class derives one from another.
        ''' </summary>
        <DataField("premium")> _
        <System.Runtime.Serialization.DataMember(Name:="Premium", EmitDefaultValue:=False)> _
        Protected m_Premium As Decimal
        Public Overloads Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        <DataField("premium_chg_written")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumChangeWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumChangeWritten As Decimal
        Public Overloads Property PremiumChangeWritten() As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
            End Set
        End Property

        <DataField("premium_fullterm")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumFullterm", EmitDefaultValue:=False)> _
        Protected m_PremiumFullterm As Decimal
        Public Overloads Property PremiumFullterm() As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property

        <DataField("premium_written")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumWritten", EmitDefaultValue:=False)> _
        Protected m_PremiumWritten As Decimal
        Public Overloads Property PremiumWritten() As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumWritten, value, "PremiumWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' The column is named calc while the member is Calculation. Column and wire names are
        ''' given separately on each field, so a rename has to update both attributes.
        ''' </summary>
        <DataField("calc")> _
        <System.Runtime.Serialization.DataMember(Name:="Calculation", EmitDefaultValue:=False)> _
        Protected m_Calculation As String
        Public Overloads Property Calculation() As String
            Get
                Return m_Calculation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Calculation, value, "Calculation", True)
            End Set
        End Property

        ''' <summary>
        ''' ConsentToRateExplanation, ConsentToRatePremium and the two ctr_ columns that follow form
        ''' a group. Their DataField names are abbreviated while the wire names are spelled out, so
        ''' neither name can be derived from the other.
        ''' </summary>
        <DataField("consenttorate_explanation")> _
        <System.Runtime.Serialization.DataMember(Name:="ConsentToRateExplanation", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateExplanation As String
        Public Overloads Property ConsentToRateExplanation() As String
            Get
                Return m_ConsentToRateExplanation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ConsentToRateExplanation, value, "ConsentToRateExplanation", True)
            End Set
        End Property

        <DataField("consenttorate_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)> _
        Protected m_ConsentToRatePremium As Decimal
        Public Overloads Property ConsentToRatePremium() As Decimal
            Get
                Return m_ConsentToRatePremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ConsentToRatePremium, value, "ConsentToRatePremium", True)
            End Set
        End Property

        <DataField("ctr_cov_eliminated")> _
        <System.Runtime.Serialization.DataMember(Name:="ConsentToRateCoverageEliminated", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateCoverageEliminated As String
        Public Overloads Property ConsentToRateCoverageEliminated() As String
            Get
                Return m_ConsentToRateCoverageEliminated
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ConsentToRateCoverageEliminated, value, "ConsentToRateCoverageEliminated", True)
            End Set
        End Property

        <DataField("ctr_cov_involved")> _
        <System.Runtime.Serialization.DataMember(Name:="ConsentToRateCoverageInvolved", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateCoverageInvolved As String
        Public Overloads Property ConsentToRateCoverageInvolved() As String
            Get
                Return m_ConsentToRateCoverageInvolved
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ConsentToRateCoverageInvolved, value, "ConsentToRateCoverageInvolved", True)
            End Set
        End Property

        ''' <summary>
        ''' The column is deductible while the member name is HasDeductible; a False value is
        ''' omitted when serialized.
        ''' </summary>
        <DataField("deductible")> _
        <System.Runtime.Serialization.DataMember(Name:="HasDeductible", EmitDefaultValue:=False)> _
        Protected m_HasDeductible As Boolean
        Public Overloads Property HasDeductible() As Boolean
            Get
                Return m_HasDeductible
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_HasDeductible, value, "HasDeductible", True)
            End Set
        End Property

        ''' <summary>
        ''' IndividualRiskFilingExplanation, IndividualRiskFilingPremium and the irf_prorata column
        ''' below are stored side by side. The class does no prorating or other arithmetic on them.
        ''' </summary>
        <DataField("individual_risk_filing_explanation")> _
        <System.Runtime.Serialization.DataMember(Name:="IndividualRiskFilingExplanation", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingExplanation As String
        Public Overloads Property IndividualRiskFilingExplanation() As String
            Get
                Return m_IndividualRiskFilingExplanation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IndividualRiskFilingExplanation, value, "IndividualRiskFilingExplanation", True)
            End Set
        End Property

        <DataField("individual_risk_filing_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="IndividualRiskFilingPremium", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingPremium As Decimal
        Public Overloads Property IndividualRiskFilingPremium() As Decimal
            Get
                Return m_IndividualRiskFilingPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IndividualRiskFilingPremium, value, "IndividualRiskFilingPremium", True)
            End Set
        End Property

        <DataField("irf_prorata")> _
        <System.Runtime.Serialization.DataMember(Name:="IndividualRiskFilingProrata", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingProrata As Decimal
        Public Overloads Property IndividualRiskFilingProrata() As Decimal
            Get
                Return m_IndividualRiskFilingProrata
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IndividualRiskFilingProrata, value, "IndividualRiskFilingProrata", True)
            End Set
        End Property

        <DataField("liabilitytype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="LiabilityTypeId", EmitDefaultValue:=False)> _
        Protected m_LiabilityTypeId As Integer
        Public Overloads Property LiabilityTypeId() As Integer
            Get
                Return m_LiabilityTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_LiabilityTypeId, value, "LiabilityTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Created lazily on first read. location_num is also one of the extra columns of the
        ''' coverage link table declared on Coverages.
        ''' </summary>
        <DataField("location_num")> _
        <System.Runtime.Serialization.DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As IdValue
        Public Overloads Property LocationNum() As IdValue
            Get
                If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        <DataField("name_of_professional")> _
        <System.Runtime.Serialization.DataMember(Name:="NameOfProfessional", EmitDefaultValue:=False)> _
        Protected m_NameOfProfessional As String
        Public Overloads Property NameOfProfessional() As String
            Get
                Return m_NameOfProfessional
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_NameOfProfessional, value, "NameOfProfessional", True)
            End Set
        End Property

        ''' <summary>
        ''' Integer counts here and below default to 0, and a 0 is omitted from the serialized
        ''' output.
        ''' </summary>
        <DataField("number_of_staff_members")> _
        <System.Runtime.Serialization.DataMember(Name:="NumberOfStaffMembers", EmitDefaultValue:=False)> _
        Protected m_NumberOfStaffMembers As Integer
        Public Overloads Property NumberOfStaffMembers() As Integer
            Get
                Return m_NumberOfStaffMembers
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfStaffMembers, value, "NumberOfStaffMembers", True)
            End Set
        End Property

        ''' <summary>
        ''' PremiumAnnual, PremiumGuaranteedRatePeriod and PremiumNormal are further independent
        ''' Decimal amounts with a 0 default.
        ''' </summary>
        <DataField("premium_annual")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumAnnual As Decimal
        Public Overloads Property PremiumAnnual() As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        <DataField("premium_guaranteed_rate_period")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_PremiumGuaranteedRatePeriod As Decimal
        Public Overloads Property PremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        <DataField("premium_normal")> _
        <System.Runtime.Serialization.DataMember(Name:="PremiumNormal", EmitDefaultValue:=False)> _
        Protected m_PremiumNormal As Decimal
        Public Overloads Property PremiumNormal() As Decimal
            Get
                Return m_PremiumNormal
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumNormal, value, "PremiumNormal", True)
            End Set
        End Property

        <DataField("profession_of_insured")> _
        <System.Runtime.Serialization.DataMember(Name:="ProfessionOfInsured", EmitDefaultValue:=False)> _
        Protected m_ProfessionOfInsured As String
        Public Overloads Property ProfessionOfInsured() As String
            Get
                Return m_ProfessionOfInsured
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ProfessionOfInsured, value, "ProfessionOfInsured", True)
            End Set
        End Property

        <DataField("professionaltype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="ProfessionalTypeId", EmitDefaultValue:=False)> _
        Protected m_ProfessionalTypeId As Integer
        Public Overloads Property ProfessionalTypeId() As Integer
            Get
                Return m_ProfessionalTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ProfessionalTypeId, value, "ProfessionalTypeId", True)
            End Set
        End Property

        <DataField("type_of_nurse")> _
        <System.Runtime.Serialization.DataMember(Name:="TypeOfNurse", EmitDefaultValue:=False)> _
        Protected m_TypeOfNurse As String
        Public Overloads Property TypeOfNurse() As String
            Get
                Return m_TypeOfNurse
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TypeOfNurse, value, "TypeOfNurse", True)
            End Set
        End Property

        <DataField("type_of_profession")> _
        <System.Runtime.Serialization.DataMember(Name:="TypeOfProfession", EmitDefaultValue:=False)> _
        Protected m_TypeOfProfession As String
        Public Overloads Property TypeOfProfession() As String
            Get
                Return m_TypeOfProfession
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_TypeOfProfession, value, "TypeOfProfession", True)
            End Set
        End Property

        <DataField("number_of_items")> _
        <System.Runtime.Serialization.DataMember(Name:="NumberOfItems", EmitDefaultValue:=False)> _
        Protected m_NumberOfItems As Integer
        Public Overloads Property NumberOfItems() As Integer
            Get
                Return m_NumberOfItems
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfItems, value, "NumberOfItems", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored flag only: no getter or setter here ties ManuallyRated to ManualPremium or Rate.
        ''' </summary>
        <DataField("manually_rated")> _
        <System.Runtime.Serialization.DataMember(Name:="ManuallyRated", EmitDefaultValue:=False)> _
        Protected m_ManuallyRated As Boolean
        Public Overloads Property ManuallyRated() As Boolean
            Get
                Return m_ManuallyRated
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ManuallyRated, value, "ManuallyRated", True)
            End Set
        End Property

        <DataField("manual_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="ManualPremium", EmitDefaultValue:=False)> _
        Protected m_ManualPremium As Decimal
        Public Overloads Property ManualPremium() As Decimal
            Get
                Return m_ManualPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ManualPremium, value, "ManualPremium", True)
            End Set
        End Property

        <DataField("rate")> _
        <System.Runtime.Serialization.DataMember(Name:="Rate", EmitDefaultValue:=False)> _
        Protected m_Rate As Decimal
        Public Overloads Property Rate() As Decimal
            Get
                Return m_Rate
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Rate, value, "Rate", True)
            End Set
        End Property

        ''' <summary>
        ''' Declared without Overloads, unlike its neighbours, and its DataMember emits default
        ''' values. Data contract deserialization does not run the constructor, so always writing
        ''' the value is what keeps its starting value of 1 from falling back to 0 across a round
        ''' trip.
        ''' </summary>
        <DataField("coveragebasistype_id")> _
        <System.Runtime.Serialization.DataMember(Name:="CoverageBasisTypeId", EmitDefaultValue:=True)> _
        Protected m_CoverageBasisTypeId As Integer
        Public Property CoverageBasisTypeId() As Integer
            Get
                Return m_CoverageBasisTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CoverageBasisTypeId, value, "CoverageBasisTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The constructor sets 0, which is already the Integer default, so an omitted value still
        ''' reads back the same.
        ''' </summary>
        <DataField("number_of_persons")> _
        <System.Runtime.Serialization.DataMember(Name:="NumberOfPersons", EmitDefaultValue:=False)> _
        Protected m_NumberOfPersons As Integer
        Public Overloads Property NumberOfPersons() As Integer
            Get
                Return m_NumberOfPersons
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfPersons, value, "NumberOfPersons", True)
            End Set
        End Property

        ''' <summary>
        ''' Column dscr; a blank description is omitted when serialized and read back as
        ''' String.Empty.
        ''' </summary>
        <DataField("dscr")> _
        <System.Runtime.Serialization.DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String
        Public Overloads Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Emitted even at default values. Because the constructor is not run when the object is
        ''' read back, an omitted field would arrive as 0 instead of -1; writing every value keeps
        ''' the -1 across a round trip. The next five premiums follow the same rule.
        ''' </summary>
        <DataField("first_million_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="FirstMillionPremium", EmitDefaultValue:=True)> _
        Protected m_FirstMillionPremium As Decimal
        Public Overloads Property FirstMillionPremium() As Decimal
            Get
                Return m_FirstMillionPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_FirstMillionPremium, value, "FirstMillionPremium", True)
            End Set
        End Property

        <DataField("second_million_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="SecondMillionPremium", EmitDefaultValue:=True)> _
        Protected m_SecondMillionPremium As Decimal
        Public Overloads Property SecondMillionPremium() As Decimal
            Get
                Return m_SecondMillionPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_SecondMillionPremium, value, "SecondMillionPremium", True)
            End Set
        End Property

        <DataField("third_million_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="ThirdMillionPremium", EmitDefaultValue:=True)> _
        Protected m_ThirdMillionPremium As Decimal
        Public Overloads Property ThirdMillionPremium() As Decimal
            Get
                Return m_ThirdMillionPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ThirdMillionPremium, value, "ThirdMillionPremium", True)
            End Set
        End Property

        <DataField("fourth_million_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="FourthMillionPremium", EmitDefaultValue:=True)> _
        Protected m_FourthMillionPremium As Decimal
        Public Overloads Property FourthMillionPremium() As Decimal
            Get
                Return m_FourthMillionPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_FourthMillionPremium, value, "FourthMillionPremium", True)
            End Set
        End Property

        <DataField("fifth_million_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="FifthMillionPremium", EmitDefaultValue:=True)> _
        Protected m_FifthMillionPremium As Decimal
        Public Overloads Property FifthMillionPremium() As Decimal
            Get
                Return m_FifthMillionPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_FifthMillionPremium, value, "FifthMillionPremium", True)
            End Set
        End Property

        <DataField("over_fifth_million_premium")> _
        <System.Runtime.Serialization.DataMember(Name:="OverFifthMillionPremium", EmitDefaultValue:=True)> _
        Protected m_OverFifthMillionPremium As Decimal
        Public Overloads Property OverFifthMillionPremium() As Decimal
            Get
                Return m_OverFifthMillionPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_OverFifthMillionPremium, value, "OverFifthMillionPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored as Integer while the per-million premiums above are Decimal. It has no
        ''' constructor value, so it starts at 0 and a 0 is omitted on the wire.
        ''' </summary>
        <DataField("minimum_premium_first_million")> _
        <System.Runtime.Serialization.DataMember(Name:="MinimumPremiumFirstMillion", EmitDefaultValue:=False)> _
        Protected m_MinimumPremiumFirstMillion As Integer

        Public Overloads Property MinimumPremiumFirstMillion() As Integer
            Get
                Return m_MinimumPremiumFirstMillion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MinimumPremiumFirstMillion, value, "MinimumPremiumFirstMillion", True)
            End Set
        End Property

        <DataField("minimum_premium_over_first_million")> _
        <System.Runtime.Serialization.DataMember(Name:="MinimumPremiumOverFirstMillion", EmitDefaultValue:=False)> _
        Protected m_MinimumPremiumOverFirstMillion As Integer
        Public Overloads Property MinimumPremiumOverFirstMillion() As Integer
            Get
                Return m_MinimumPremiumOverFirstMillion
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MinimumPremiumOverFirstMillion, value, "MinimumPremiumOverFirstMillion", True)
            End Set
        End Property

        ''' <summary>
        ''' Not set in the constructor, so an unset factor reads 0 and is omitted when serialized.
        ''' </summary>
        <DataField("policy_modification_factor")> _
        <System.Runtime.Serialization.DataMember(Name:="PolicyModificationFactor", EmitDefaultValue:=False)> _
        Protected m_PolicyModificationFactor As Decimal
        Public Overloads Property PolicyModificationFactor() As Decimal
            Get
                Return m_PolicyModificationFactor
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PolicyModificationFactor, value, "PolicyModificationFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' Not initialised in the constructor and not created lazily in the getter. The callbacks
        ''' below switch it between its empty and nothing states through IsEmpty/SetToNothing and
        ''' IsNothing/SetToEmpty.
        ''' </summary>
        <DataField("retroactive_date")> _
        <System.Runtime.Serialization.DataMember(Name:="RetroactiveDate", EmitDefaultValue:=False)> _
        Protected m_RetroactiveDate As InsDateTime
        Public Overloads Property RetroactiveDate() As InsDateTime
            Get
                Return m_RetroactiveDate
            End Get
            Set(ByVal value As InsDateTime)
                SetFieldValue(m_RetroactiveDate, value, "RetroactiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Together with DeletedImageNum this implements IPDetObjWithAddedDeletedImageNum. Both are
        ''' stored in their own columns beside the policyimage_num key column, and a 0 is omitted
        ''' when serialized.
        ''' </summary>
        <DataField("added_policyimage_num")> _
        <System.Runtime.Serialization.DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> _
        Protected m_AddedImageNum As Integer
        Public Overloads Property AddedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        <DataField("deleted_policyimage_num")> _
        <System.Runtime.Serialization.DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> _
        Protected m_DeletedImageNum As Integer
        Public Overloads Property DeletedImageNum() As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Serialized as a data member but carries no DataField: the address is stored through the
        ''' ProfessionalLiabilityAddressLink table declared on the property, keyed by the three row
        ''' keys plus address_id.
        ''' </summary>
        <System.Runtime.Serialization.DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address
        <LinkTable("ProfessionalLiabilityAddressLink", _
            New String() {"policy_id", "policyimage_num", "professionalliability_num", "address_id"}, _
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        Public Overloads Property Address() As Address
            Get
                ' Creates a new Address and calls ResetIsChanged on it before returning it, so
                ' reading Address on a row without one does not leave a freshly built object
                ' looking edited.
                If m_Address Is Nothing Then
                    m_Address = New Address
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal value As Address)
                ' Passes False as the last SetFieldValue argument, where the scalar setters pass
                ' True. Address and Coverages are the two properties that do this.
                SetFieldValue(m_Address, value, "Address", False)
            End Set
        End Property

        ''' <summary>
        ''' The link key lists only the three row keys. coverage_num, location_num and
        ''' coveragecode_id appear in the second list together with the status and date columns.
        ''' </summary>
        <LinkTable("ProfessionalLiabilityCoverageLink", _
            New String() {"policy_id", "policyimage_num", "professionalliability_num"}, _
            New String() {"coverage_num", "location_num", "coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        Public Overloads Property Coverages() As InsCollection(Of Coverage)
            Get
                ' An empty collection is created on first read, so callers can add to it without a
                ' null check. Unlike the Address getter, this one makes no ResetIsChanged call.
                If m_Coverages Is Nothing Then
                    m_Coverages = New InsCollection(Of Coverage)
                End If
                Return m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                SetFieldValue(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        ''' <summary>
        ''' NonSerialized, so the child map is not written with the object. After deserialization it
        ''' is Nothing, and the Children getter rebuilds it on first use.
        ''' </summary>
        <NonSerialized()> Private m_Children As Children(Of ProfessionalLiability)
        ''' <summary>
        ''' With EmitDefaultValue False, a Nothing collection is left out of the output and stays
        ''' Nothing after reading until the Coverages getter creates an empty one.
        ''' </summary>
        <Runtime.Serialization.DataMember(Name:="Coverages", EmitDefaultValue:=False)>
        Protected m_Coverages As InsCollection(Of Coverage)
        ''' <summary>
        ''' Builds a named child map once, layered on the base class Children, and registers Address
        ''' and Coverages with a getter and a setter each. The lambdas use the public properties, so
        ''' a walk over children receives the lazily created objects and assigns through
        ''' SetFieldValue.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    m_Children = New Children(Of ProfessionalLiability)(MyBase.Children)
                    With m_Children
                        .Add("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
                        .Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    End With
                End If
                Return m_Children
            End Get
        End Property

        ''' <summary>
        ''' Runs just before the object is written. Blank or whitespace strings are set to Nothing
        ''' so that, with EmitDefaultValue False, they are left out of the output; for example, a
        ''' TypeOfNurse of "  " is not written at all. An empty RetroactiveDate is switched to its
        ''' nothing state in the same pass.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If String.IsNullOrWhiteSpace(m_PrimaryPolicyNum) Then m_PrimaryPolicyNum = Nothing
            If String.IsNullOrWhiteSpace(m_LinkNumber) Then m_LinkNumber = Nothing
            If String.IsNullOrWhiteSpace(m_Calculation) Then m_Calculation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateExplanation) Then m_ConsentToRateExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageEliminated) Then m_ConsentToRateCoverageEliminated = Nothing
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageInvolved) Then m_ConsentToRateCoverageInvolved = Nothing
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingExplanation) Then m_IndividualRiskFilingExplanation = Nothing
            If String.IsNullOrWhiteSpace(m_NameOfProfessional) Then m_NameOfProfessional = Nothing
            If String.IsNullOrWhiteSpace(m_ProfessionOfInsured) Then m_ProfessionOfInsured = Nothing
            If String.IsNullOrWhiteSpace(m_TypeOfNurse) Then m_TypeOfNurse = Nothing
            If String.IsNullOrWhiteSpace(m_TypeOfProfession) Then m_TypeOfProfession = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
            If m_RetroactiveDate.IsEmpty() Then m_RetroactiveDate.SetToNothing()
        End Sub

        ''' <summary>
        ''' Runs after writing and turns each Nothing back into String.Empty, so the live object
        ''' returns to the state the constructor gives it. Original whitespace is not restored: a
        ''' TypeOfNurse of "  " is String.Empty once the object has been serialized.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_PrimaryPolicyNum Is Nothing Then m_PrimaryPolicyNum = String.Empty
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
            If m_ConsentToRateExplanation Is Nothing Then m_ConsentToRateExplanation = String.Empty
            If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
            If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
            If m_IndividualRiskFilingExplanation Is Nothing Then m_IndividualRiskFilingExplanation = String.Empty
            If m_NameOfProfessional Is Nothing Then m_NameOfProfessional = String.Empty
            If m_ProfessionOfInsured Is Nothing Then m_ProfessionOfInsured = String.Empty
            If m_TypeOfNurse Is Nothing Then m_TypeOfNurse = String.Empty
            If m_TypeOfProfession Is Nothing Then m_TypeOfProfession = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_RetroactiveDate.IsNothing() Then m_RetroactiveDate.SetToEmpty()
        End Sub

        ''' <summary>
        ''' The serializer does not run the constructor, so strings missing from the stream arrive
        ''' as Nothing. This callback replaces them with String.Empty and moves the date from
        ''' nothing back to empty. Decimal and Integer fields that were omitted simply take 0, which
        ''' is why fields whose constructor values are not 0 emit default values.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If m_PrimaryPolicyNum Is Nothing Then m_PrimaryPolicyNum = String.Empty
            If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
            If m_Calculation Is Nothing Then m_Calculation = String.Empty
            If m_ConsentToRateExplanation Is Nothing Then m_ConsentToRateExplanation = String.Empty
            If m_ConsentToRateCoverageEliminated Is Nothing Then m_ConsentToRateCoverageEliminated = String.Empty
            If m_ConsentToRateCoverageInvolved Is Nothing Then m_ConsentToRateCoverageInvolved = String.Empty
            If m_IndividualRiskFilingExplanation Is Nothing Then m_IndividualRiskFilingExplanation = String.Empty
            If m_NameOfProfessional Is Nothing Then m_NameOfProfessional = String.Empty
            If m_ProfessionOfInsured Is Nothing Then m_ProfessionOfInsured = String.Empty
            If m_TypeOfNurse Is Nothing Then m_TypeOfNurse = String.Empty
            If m_TypeOfProfession Is Nothing Then m_TypeOfProfession = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
            If m_RetroactiveDate.IsNothing() Then m_RetroactiveDate.SetToEmpty()
        End Sub

    End Class
End Namespace
