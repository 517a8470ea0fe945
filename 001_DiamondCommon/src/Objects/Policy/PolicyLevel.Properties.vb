Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Ralrolor.RuleEngine.Common
Imports System.Runtime.Serialization.Json
Imports System.ServiceModel
Imports Diamond.Common.Objects.ThirdParty
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports Diamond.Common.Objects
Imports Diamond.Common.Services

Namespace Objects.Policy

    ''' <summary>
    ''' Part 2 of Partial Class PolicyLevel
    ''' </summary>
    Partial Public Class PolicyLevel
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithUnitNum, IPDetObjWithModifiers, IPDetObjWithPackagePartNum, IPDetObjWithCoverages, ICoverageDefaultPlanRiskWithCoverages

#Region " Methods "
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
            ' Must stay equal to the name the UnitNum setter passes to SetFieldValue, since that
            ' is the name change tracking records for this value.
            Return "PolicyLevelNum"
        End Function

        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName

            ' A fixed string reported with the property name above; keep the two in step if either
            ' is renamed.
            Return "policylevel_num"

        End Function

        Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
        End Sub

        Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
            ' Worked out from Coverages on each call. Nothing is stored on this record, so the
            ' result reflects the collection as it is at call time.
            Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
        End Function

#End Region

#Region " Properties "
        ''' <summary>
        ''' The interface member Applied is stored and tracked as CoverageDefaultPlanApplied, so
        ''' change records and comparisons show that name rather than Applied.
        ''' </summary>
        Public Property Applied As Boolean Implements ICoverageDefaultPlanRiskWithCoverages.Applied
            Get
                Return m_CoverageDefaultPlanApplied
            End Get
            Set(value As Boolean)
                ' The setter passes the field's own name, not the property name, unlike most
                ' setters in this class.
                SetFieldValue(m_CoverageDefaultPlanApplied, value, "CoverageDefaultPlanApplied", True)
            End Set
        End Property

        ''' <summary>
        ''' Overridable. An override must keep both the non-Nothing getter and the "PolicyLevelNum"
        ''' tracking name, or the parent unit link reported above no longer matches.
        ''' </summary>
        Public Overridable Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' Reading UnitNum never returns Nothing. A missing value is replaced by a new
                ' IdValue that is assigned straight to the field, not through SetFieldValue, so a
                ' first read is not recorded as a change. Setting Nothing only lasts until the
                ' next read.
                If m_PolicyLevelNum Is Nothing Then m_PolicyLevelNum = New IdValue
                Return m_PolicyLevelNum
            End Get
            Set(value As IdValue)
                ' The tracked name is "PolicyLevelNum", not "UnitNum". It has to match what
                ' ParentUnitNumPropertyName returns, because both name the same stored value;
                ' renaming one without the other breaks the link.
                SetFieldValue(m_PolicyLevelNum, value, "PolicyLevelNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                ' The name string is what change tracking records. It matches the property name in
                ' every setter here except UnitNum and Applied, so a renamed property needs its
                ' string renamed too.
                Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the PolicyType
        ''' </summary>
        ''' <value>Integer representing the PolicyType</value>
        ''' <returns>Integer representing the PolicyType</returns>
        Public Overridable Property PolicyTypeId() As Integer
            Get
                Return m_PolicyTypeId
            End Get
            Set(ByVal value As Integer)
                ' This property is Overridable. An override that skips SetFieldValue, or passes a
                ' different name, loses change tracking for this field.
                Me.SetFieldValue(Of Integer)(m_PolicyTypeId, value, "PolicyTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Overridable, like PolicyTypeId; an override must still call SetFieldValue with
        ''' "PackageTypeId".
        ''' </summary>
        Public Overridable Property PackageTypeId() As Integer
            Get
                Return m_PackageTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PackageTypeId, value, "PackageTypeId", True)
            End Set
        End Property

        Public Property InsuranceScoreCreditLevelRank() As Integer
            Get
                Return m_InsuranceScoreCreditLevelRank
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_InsuranceScoreCreditLevelRank, value, "InsuranceScoreCreditLevelRank", True)
            End Set
        End Property


        ''' <summary>
        ''' Overridable; an override must keep the SetFieldValue call so the change is still
        ''' recorded.
        ''' </summary>
        Public Overridable Property FormTypeId() As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_FormTypeId, value, "FormTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Overridable; an override must keep the SetFieldValue call so the change is still
        ''' recorded.
        ''' </summary>
        Public Overridable Property CoverageTypeId() As Integer
            Get
                Return m_CoverageTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_CoverageTypeId, value, "CoverageTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Overridable. The fee type is stored apart from PolicyFeeAmount, and neither is set from
        ''' the other.
        ''' </summary>
        Public Overridable Property PolicyFeeTypeId() As Integer
            Get
                Return m_PolicyFeeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PolicyFeeTypeId, value, "PolicyFeeTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Overridable; an override must keep the SetFieldValue call so the change is still
        ''' recorded.
        ''' </summary>
        Public Overridable Property DiamondLevelId() As Integer
            Get
                Return m_DiamondLevelId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_DiamondLevelId, value, "DiamondLevelId", True)
            End Set
        End Property

        ''' <summary>
        ''' Overridable; an override must keep the SetFieldValue call so the change is still
        ''' recorded.
        ''' </summary>
        Public Overridable Property HOFormId() As Integer
            Get
                Return m_HOFormId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_HOFormId, value, "HOFormId", True)
            End Set
        End Property

        ''' <summary>
        ''' Value indicating if facultative reinsurance has been used for this policy level
        ''' </summary>
        ''' <value>Boolean indicating if facultative reinsurance has been used</value>
        ''' <returns>Boolean indicating if facultative reinsurance has been used</returns>
        Public Property FacultativeReinsurance() As Boolean
            Get
                Return m_FacultativeReinsurance
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FacultativeReinsurance, value, "FacultativeReinsurance", True)
            End Set
        End Property


        Public Property IsContractorsEnhancementEndorsement() As Boolean
            Get
                Return m_IsContractorsEnhancementEndorsement
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsContractorsEnhancementEndorsement, value, "IsContractorsEnhancementEndorsement", True)
            End Set
        End Property


        Public Property IsManufacturersEnhancementEndorsement() As Boolean
            Get
                Return m_IsManufacturersEnhancementEndorsement
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsManufacturersEnhancementEndorsement, value, "IsManufacturersEnhancementEndorsement", True)
            End Set
        End Property

        Public Property IsFoodManufacturersEnhancementEndorsement() As Boolean
            Get
                Return m_IsFoodManufacturersEnhancementEndorsement
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsFoodManufacturersEnhancementEndorsement, value, "IsFoodManufacturersEnhancementEndorsement", True)
            End Set
        End Property


        ''' <summary>
        ''' Value indicating if the policy qualifies for scheduled rating
        ''' </summary>
        ''' <value>Boolean indicating if the policy qualifies for scheduled rating</value>
        ''' <returns>Boolean indicating if the policy qualifies for scheduled rating</returns>
        Public Property QualifiesForScheduledRating() As Boolean
            Get
                Return m_QualifiesForScheduledRating
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_QualifiesForScheduledRating, value, "QualifiesForScheduledRating", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores setting indicating all autos are rated in the same fashion
        ''' </summary>
        ''' <value>Boolean indicating all autos in the fleet are rated the same</value>
        ''' <returns>Boolean indicating all autos in the fleet are rated the same</returns>
        Public Property FleetRate() As Boolean
            Get
                Return m_FleetRate
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FleetRate, value, "FleetRate", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Have Prior Carrier check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating that it has Prior Carrier or not</value>
        ''' <returns>Boolean indicating that it has Prior Carrier or not</returns>
        Public Property HavePriorCarrier() As Boolean
            Get
                Return m_HavePriorCarrier
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HavePriorCarrier, value, "HavePriorCarrier", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Loss History check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating that it has Loss History or not</value>
        ''' <returns>Boolean indicating that it has Loss History or not</returns>
        Public Property LossHistory() As Boolean
            Get
                Return m_LossHistory
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_LossHistory, value, "LossHistory", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Maximum Credit Applied check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating maximum credit applied on Location tab</value>
        ''' <returns>Boolean indicating maximum credit applied on Location tab</returns>
        Public Property MaximumCreditAppliedCheck() As Boolean
            Get
                Return m_MaximumCreditAppliedCheck
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MaximumCreditAppliedCheck, value, "MaximumCreditAppliedCheck", True)
            End Set
        End Property


        ''' <summary>
        ''' Stores the check value for Florida Recoupment on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Florida Recoupment Check on Location tab</value>
        ''' <returns>Boolean indicating Florida Recoupment Check on Location tab</returns>
        Public Property FloridaRecoupment() As Boolean
            Get
                Return m_FloridaRecoupment
            End Get
            Set(ByVal value As Boolean)
                ' Independent of FloridaRecoupmentFive; both can be True at once.
                Me.SetFieldValue(Of Boolean)(m_FloridaRecoupment, value, "FloridaRecoupment", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Figa check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Figa check value for Location tab</value>
        ''' <returns>Boolean indicating Figa check value for Location tab</returns>
        Public Property Figa() As Boolean
            Get
                Return m_Figa
            End Get
            Set(ByVal value As Boolean)
                ' Figa, FigaSix, FigaSeven and FigaNine are independent flags. Nothing here
                ' prevents more than one from being True.
                Me.SetFieldValue(Of Boolean)(m_Figa, value, "Figa", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Figa Six check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Figa Six Check value of Location tab</value>
        ''' <returns>Boolean indicating Figa Six Check value of Location tab</returns>
        Public Property FigaSix() As Boolean
            Get
                Return m_FigaSix
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FigaSix, value, "FigaSix", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Figa Seven check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Figa Seven Check value of Location tab</value>
        ''' <returns>Boolean indicating Figa Seven Check value of Location tab</returns>
        Public Property FigaSeven() As Boolean
            Get
                Return m_FigaSeven
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FigaSeven, value, "FigaSeven", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Figa Nine check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Figa Nine Check value of Location tab</value>
        ''' <returns>Boolean indicating Figa Nine Check value of Location tab</returns>
        Public Property FigaNine() As Boolean
            Get
                Return m_FigaNine
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FigaNine, value, "FigaNine", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Florida Recoupment Five check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Florida Recoupment Five Check value of Location tab</value>
        ''' <returns>Boolean indicating Florida Recoupment Five Check value of Location tab</returns>
        Public Property FloridaRecoupmentFive() As Boolean
            Get
                Return m_FloridaRecoupmentFive
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FloridaRecoupmentFive, value, "FloridaRecoupmentFive", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Employee Discount check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Employee Discount Check value of Location tab</value>
        ''' <returns>Boolean indicating Employee Discount Check value of Location tab</returns>
        Public Property EmployeeDiscount() As Boolean
            Get
                Return m_EmployeeDiscount
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_EmployeeDiscount, value, "EmployeeDiscount", True)
            End Set
        End Property


        Public Property EnhancementEndorsement() As Boolean
            Get
                Return m_EnhancementEndorsement
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_EnhancementEndorsement, value, "EnhancementEndorsement", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Expense Constant value for Location tab
        ''' </summary>
        ''' <value>Decimal indicating  Expense Constant value of Location tab</value>
        ''' <returns>Decimal indicating Expense Constant value of Location tab</returns>
        Public Property ExpenseConstant() As Decimal
            Get
                Return m_ExpenseConstant
            End Get
            Set(ByVal value As Decimal)
                ' 0 until set. No sign check, so a negative amount is stored as given.
                Me.SetFieldValue(Of Decimal)(m_ExpenseConstant, value, "ExpenseConstant", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Policy Fee Amount value for Location tab
        ''' </summary>
        ''' <value>Decimal indicating the Policy Fee Amount value of Location tab</value>
        ''' <returns>Decimal indicating the Policy Fee Amount value of Location tab</returns>
        Public Property PolicyFeeAmount() As Decimal
            Get
                Return m_PolicyFeeAmount
            End Get
            Set(ByVal value As Decimal)
                ' Independent of PolicyFeeTypeId. Changing the type does not reset or recompute
                ' this amount.
                Me.SetFieldValue(Of Decimal)(m_PolicyFeeAmount, value, "PolicyFeeAmount", True)
            End Set
        End Property


        Public Property ProgramTypeId() As Integer
            Get
                Return m_ProgramTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_ProgramTypeId, value, "ProgramTypeId", True)
            End Set
        End Property

        Public Property FarmSizeTypeId() As Integer
            Get
                Return m_FarmSizeTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_FarmSizeTypeId, value, "FarmSizeTypeId", True)
            End Set
        End Property

        Public Property FarmTypeId() As Integer
            Get
                Return m_FarmTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_FarmTypeId, value, "FarmTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the SelectMarketCredit value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating  SelectMarket value of Location tab</value>
        ''' <returns>Boolean indicating SelectMarket value of Location tab</returns>
        Public Property SelectMarketCredit() As Boolean
            Get
                Return m_SelectMarketCredit
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_SelectMarketCredit, value, "SelectMarketCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the MultiLineDiscountAuto  value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating  MultiLineDiscountAuto  value of Location tab</value>
        ''' <returns>Boolean indicating MultiLineDiscountAuto value of Location tab</returns>
        Public Property MultiLineDiscountAuto() As Boolean
            Get
                Return m_MultiLineDiscountAuto
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MultiLineDiscountAuto, value, "MultiLineDiscountAuto", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Package Credit  value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Package Credit   value of Location tab</value>
        ''' <returns>Boolean indicating Package Credit  value of Location tab</returns>
        Public Property PackageCredit() As Boolean
            Get
                Return m_PackageCredit
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_PackageCredit, value, "PackageCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Multiline Discount  value for Location tab
        ''' </summary>
        ''' <value>Decimal indicating Multiline Discount   value of Location tab</value>
        ''' <returns>Decimal indicating Multiline Discount  value of Location tab</returns>
        Public Property MultiLineDiscount() As Decimal
            Get
                Return m_MultiLineDiscount
            End Get
            Set(ByVal value As Decimal)
                ' A decimal amount held apart from the MultiLineDiscountAuto flag; neither is set
                ' from the other.
                Me.SetFieldValue(Of Decimal)(m_MultiLineDiscount, value, "MultiLineDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Company Discount check value for Location tab
        ''' </summary>
        ''' <value>boolean indicating  Company Discount value of Location tab</value>
        ''' <returns>boolean indicating Company Discount value of Location tab</returns>
        Public Property CompanyDiscount() As Boolean
            Get
                Return m_CompanyDiscount
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_CompanyDiscount, value, "CompanyDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Aggregate liability increment type value for Location tab
        ''' </summary>
        ''' <value>Integer indicating Aggregate liability increment type value of Location tab</value>
        ''' <returns>Integer indicating Aggregate liability increment type value of Location tab</returns>
        Public Property AggregateLiabilityIncrementTypeId() As Integer
            Get
                Return m_AggregateLiabilityIncrementTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_AggregateLiabilityIncrementTypeId, value, "AggregateLiabilityIncrementTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the premium discount input value for Location tab
        ''' </summary>
        ''' <value>Decimal indicating premium discount of Location tab</value>
        ''' <returns>Decimal indicating premium discount of Location tab</returns>
        Public Property PremiumDiscount() As Decimal
            Get
                Return m_PremiumDiscount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumDiscount, value, "PremiumDiscount", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Limited Perils Category value for Location tab
        ''' </summary>
        ''' <value>Integer value representing perils category</value>
        ''' <returns>Integer value representing perils category</returns>
        Public Property LimitedPerilsCategoryTypeId() As Integer
            Get
                Return m_LimitedPerilsCategoryTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_LimitedPerilsCategoryTypeId, value, "LimitedPerilsCategoryTypeId", True)
            End Set
        End Property
        ''' <summary>
        ''' Stores the ScheduledRating Credibility value for Location tab
        ''' </summary>
        ''' <value>Decimal indicating ScheduledRating Credibility value of Location tab</value>
        ''' <returns>Decimal indicating ScheduledRating Credibility value of Location tab</returns>
        Public Property ScheduledRatingCredibility() As Decimal
            Get
                Return m_ScheduledRatingCredibility
            End Get
            Set(ByVal value As Decimal)
                ' Stored apart from AdditionalScheduledRatingCredibilityFactor. No range is
                ' enforced, so 0 and negative values are kept as set.
                Me.SetFieldValue(Of Decimal)(m_ScheduledRatingCredibility, value, "ScheduledRatingCredibility", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores Save Up To Amount value for Location tab
        ''' </summary>
        ''' <value>Decimal indicating Save Up To Amount value of Location tab</value>
        ''' <returns>Decimal indicating Save Up To Amount value of Location tab</returns>
        Public Property SaveUpToAmount() As Decimal
            Get
                Return m_SaveUpToAmount
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_SaveUpToAmount, value, "SaveUpToAmount", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the AdditionalScheduledRatingCredibilityFactor value for Location tab
        ''' </summary>
        ''' <value> Decimal indicating AdditionalScheduledRatingCredibilityFactor value of Location tab</value>
        ''' <returns> Decimal indicating AdditionalScheduledRatingCredibilityFactor value of Location tab</returns>
        Public Property AdditionalScheduledRatingCredibilityFactor() As Decimal
            Get
                Return m_AdditionalScheduledRatingCredibilityFactor
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AdditionalScheduledRatingCredibilityFactor, value, "AdditionalScheduledRatingCredibilityFactor", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the fullterm premium value for Location tab
        ''' </summary>
        ''' <value>Decimal indicating fullterm  premium value of Location tab</value>
        ''' <returns>Decimal indicating fullterm  premium value of Location tab</returns>
        Public Property FulltermPremium() As Decimal
            Get
                Return m_FulltermPremium
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_FulltermPremium, value, "FulltermPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Deductible per type value for Location tab
        ''' </summary>
        ''' <value>Integer indicating  Deductible per type value of Location tab</value>
        ''' <returns>Integer indicating  Deductible per type value of Location tab</returns>
        Public Property DeductiblePerTypeId() As Integer
            Get
                Return m_DeductiblePerTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_DeductiblePerTypeId, value, "DeductiblePerTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Federal Employee value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Federal Employee value of Location tab</value>
        ''' <returns>Boolean indicating Federal Employee  value of Location tab</returns>
        Public Property FederalEmployee() As Boolean
            Get
                Return m_FederalEmployee
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FederalEmployee, value, "FederalEmployee", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Unacceptable check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Unacceptable Risk value of Location tab</value>
        ''' <returns>Boolean indicating Unacceptable Risk value of Location tab</returns>
        Public Property UnacceptableRisk() As Boolean
            Get
                Return m_UnacceptableRisk
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_UnacceptableRisk, value, "UnacceptableRisk", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Roadside Membership check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Roadside Membership value of Location tab</value>
        ''' <returns>Boolean indicating Roadside Membership value of Location tab</returns>
        Public Property RoadsideMembership() As Boolean
            Get
                Return m_RoadsideMembership
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_RoadsideMembership, value, "RoadsideMembership", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Persistency check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Persistency value of Location tab</value>
        ''' <returns>Boolean indicating Persistency value of Location tab</returns>
        Public Property Persistency() As Boolean
            Get
                Return m_Persistency
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_Persistency, value, "Persistency", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Good Driver Policy check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Good Driver Policy value of Location tab</value>
        ''' <returns>Boolean indicating Good Driver Policy value of Location tab</returns>
        Public Property GoodDriverPolicy() As Boolean
            Get
                Return m_GoodDriverPolicy
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_GoodDriverPolicy, value, "GoodDriverPolicy", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Auto Home check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Auto Home value of Location tab</value>
        ''' <returns>Boolean indicating Auto Home value of Location tab</returns>
        Public Property AutoHome() As Boolean
            Get
                Return m_AutoHome
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_AutoHome, value, "AutoHome", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Fewer Autos check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Fewer Autos value of Location tab</value>
        ''' <returns>Boolean indicating Fewer Autos value of Location tab</returns>
        Public Property FewerAutos() As Boolean
            Get
                Return m_FewerAutos
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FewerAutos, value, "FewerAutos", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Expanded Authority check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Expanded Authority value of Location tab</value>
        ''' <returns>Boolean indicating Expanded Authority value of Location tab</returns>
        Public Property ExpandedAuthority() As Boolean
            Get
                Return m_ExpandedAuthority
            End Get
            Set(ByVal value As Boolean)
                ' Independent of ExtendedAuthority, which is stored in its own field.
                Me.SetFieldValue(Of Boolean)(m_ExpandedAuthority, value, "ExpandedAuthority", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Anniversary Credit check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Anniversary Credit value of Location tab</value>
        ''' <returns>Boolean indicating Anniversary Credit value of Location tab</returns>
        Public Property AnniversaryCredit() As Boolean
            Get
                Return m_AnniversaryCredit
            End Get
            Set(ByVal value As Boolean)
                ' Turning the credit off leaves AnniversaryCreditDate as it was.
                Me.SetFieldValue(Of Boolean)(m_AnniversaryCredit, value, "AnniversaryCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Anniversary Credit Date value for Location tab
        ''' </summary>
        ''' <value>InsDateTime indicating Anniversary Credit Date value of Location tab</value>
        ''' <returns>InsDateTime indicating Anniversary Credit Date value of Location tab</returns>
        Public Property AnniversaryCreditDate() As InsDateTime
            Get
                Return m_AnniversaryCreditDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Setting the date does not set IsAnniversaryCreditDateOverridden; that flag is
                ' held apart and has to be set on its own.
                Me.SetFieldValue(Of InsDateTime)(m_AnniversaryCreditDate, value, "AnniversaryCreditDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores a value whether or not a user has manually created/modified the anniversary credit date.
        ''' </summary>
        ''' <value>Boolean indicating whether or not the date has been manually created/modified by the user</value>
        ''' <returns>Boolean indicating whether or not the date has been manually created/modified by the user</returns>
        Public Property IsAnniversaryCreditDateOverridden() As Boolean
            Get
                Return m_IsAnniversaryCreditDateOverridden
            End Get
            Set(ByVal value As Boolean)
                ' Stored apart from the date and not cleared when AnniversaryCreditDate changes,
                ' so the two can fall out of step.
                Me.SetFieldValue(Of Boolean)(m_IsAnniversaryCreditDateOverridden, value, "IsAnniversaryCreditDateOverridden", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Renewal Credit check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Renewal Credit value of Location tab</value>
        ''' <returns>Boolean indicating Renewal Credit value of Location tab</returns>
        Public Property RenewalCredit() As Boolean
            Get
                Return m_RenewalCredit
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_RenewalCredit, value, "RenewalCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Paid In Full Credit check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Paid In Full Credit value of Location tab</value>
        ''' <returns>Boolean indicating Paid In Full Credit value of Location tab</returns>
        Public Property PaidInFullCredit() As Boolean
            Get
                Return m_PaidInFullCredit
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_PaidInFullCredit, value, "PaidInFullCredit", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Mexico Coverage check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Mexico Coverage  value of Location tab</value>
        ''' <returns>Boolean indicating Mexico Coverage  value of Location tab</returns>
        Public Property MexicoCoverage() As Boolean
            Get
                Return m_MexicoCoverage
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MexicoCoverage, value, "MexicoCoverage", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores whether the proxy card was returned
        ''' </summary>
        ''' <value>Boolean indicating the proxy card was returned  value of Location tab</value>
        ''' <returns>Boolean indicating the proxy card was returned  value of Location tab</returns>
        Public Property IsProxyCardReturned() As Boolean
            Get
                Return m_IsProxyCardReturned
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsProxyCardReturned, value, "IsProxyCardReturned", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Tier type in the PolicyLevel grid
        ''' </summary>
        ''' <value>Integer indicating Tier type  value of PolicyLevel Grid</value>
        ''' <returns>Integer indicating Tier type  value of PolicyLevel grid</returns>
        Public Property TierTypeId() As Integer
            Get
                Return m_TierTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_TierTypeId, value, "TierTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Liability type 
        ''' </summary>
        ''' <value>Integer indicating Liability type  value of LiabilityPage</value>
        ''' <returns>Integer indicating Liability type  value of LiabilityPage</returns>
        Public Property LiabilityOptionId() As Integer
            Get
                Return m_LiabilityOptionId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_LiabilityOptionId, value, "LiabilityOptionId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the EntityType selection for a commercial line policy
        ''' </summary>
        Public Property EntityTypeId() As Integer
            Get
                Return m_EntityTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_EntityTypeId, value, "EntityTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Extended Authority check box value for Location tab
        ''' </summary>
        ''' <value>Boolean indicating Extended Authority value of Location tab</value>
        ''' <returns>Boolean indicating Extended Authority value of Location tab</returns>
        Public Property ExtendedAuthority() As Boolean
            Get
                Return m_ExtendedAuthority
            End Get
            Set(ByVal value As Boolean)
                ' A separate field from ExpandedAuthority, tracked under its own name; setting one
                ' leaves the other unchanged.
                Me.SetFieldValue(Of Boolean)(m_ExtendedAuthority, value, "ExtendedAuthority", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Name Id value for Location tab
        ''' </summary>
        ''' <value>Integer indicating Name Id value of Location tab</value>
        ''' <returns>Integer indicating Name Id value of Location tab</returns>
        Public Property AacsNameId() As Integer
            Get
                Return m_AacsNameId
            End Get
            Set(ByVal value As Integer)
                ' Independent of AacsDisplayName and the score fields; changing the id does not
                ' clear or refresh them.
                Me.SetFieldValue(Of Integer)(m_AacsNameId, value, "AacsNameId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Credit Score  value for Location tab
        ''' </summary>
        ''' <value>String indicating Credit Score value of Location tab</value>
        ''' <returns>String indicating Credit Score  value of Location tab</returns>
        Public Property AacsCreditScore() As String
            Get
                Return m_AacsCreditScore
            End Get
            Set(ByVal value As String)
                ' Kept as text. AacsCreditScoreNumeric is a separate field that is not derived
                ' from this value, so the two can disagree.
                Me.SetFieldValue(Of String)(m_AacsCreditScore, value, "AacsCreditScore", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Display Name  value for Location tab
        ''' </summary>
        ''' <value>String indicating Display Name  value of Location tab</value>
        ''' <returns>String indicating Display Name  value of Location tab</returns>
        Public Property AacsDisplayName() As String
            Get
                Return m_AacsDisplayName
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_AacsDisplayName, value, "AacsDisplayName", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the location count value for Location tab
        ''' </summary>
        ''' <value>Integer indicating location count value of Location tab</value>
        ''' <returns>Integer indicating location count value of Location tab</returns>
        Public Property LocationCount() As Integer
            Get
                Return m_LocationCount
            End Get
            Set(ByVal value As Integer)
                ' A stored count, not computed from any location list here, so it only changes
                ' when set.
                Me.SetFieldValue(Of Integer)(m_LocationCount, value, "LocationCount", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Premium Written amount
        ''' </summary>
        ''' <value>Decimal indicating Premium Written amount</value>
        ''' <returns>Decimal indicating Premium Written amount</returns>
        Public Property PremiumWritten() As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(ByVal value As Decimal)
                ' Independent of FulltermPremium and PremiumChgWritten; each holds only what it
                ' was last set to.
                Me.SetFieldValue(Of Decimal)(m_PremiumWritten, value, "PremiumWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the PremiumChangeWritten amount
        ''' </summary>
        ''' <value>Decimal indicating Premium Change Written amount</value>
        ''' <returns>Decimal indicating Premium Change Written amount</returns>
        Public Property PremiumChgWritten() As Decimal
            Get
                Return m_PremiumChgWritten
            End Get
            Set(ByVal value As Decimal)
                ' Stored as given, not computed from PremiumWritten or FulltermPremium. For
                ' example, PremiumWritten of 1200 says nothing about this value.
                Me.SetFieldValue(Of Decimal)(m_PremiumChgWritten, value, "PremiumChgWritten", True)
            End Set
        End Property


        ''' <summary>
        ''' Stores the number of Employees Full time
        ''' </summary>
        ''' <value>Integer indicating number of full time employees  value of Location tab</value>
        ''' <returns>Integer indicating number of full time employees  value of Location tab</returns>
        Public Property EmployeesFullTime() As Integer
            Get
                Return m_EmployeesFullTime
            End Get
            Set(ByVal value As Integer)
                ' No range check, so a negative or zero count is stored as given.
                Me.SetFieldValue(Of Integer)(m_EmployeesFullTime, value, "EmployeesFullTime", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the number of Employees Part time 1 to 40 days
        ''' </summary>
        ''' <value>Integer indicating number of Part time Employees 1 to 40 days</value>
        ''' <returns>Integer indicating number of Part time Employees 1 to 40 days</returns>
        Public Property EmployeesPartTime1To40Days() As Integer
            Get
                Return m_EmployeesPartTime1To40Days
            End Get
            Set(ByVal value As Integer)
                ' The 1 to 40 and 41 to 179 day bands exist only in the field names. No count is
                ' checked against the bands here, and a person is not moved between them.
                Me.SetFieldValue(Of Integer)(m_EmployeesPartTime1To40Days, value, "EmployeesPartTime1To40Days", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the number of Employees Part time 41 to 179 days
        ''' </summary>
        ''' <value>Integer indicating number of Part time Employees 41 to 179 days</value>
        ''' <returns>Integer indicating number of Part time Employees 41 to 179 days</returns>
        Public Property EmployeesPartTime41To179Days() As Integer
            Get
                Return m_EmployeesPartTime41To179Days
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_EmployeesPartTime41To179Days, value, "EmployeesPartTime41To179Days", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the Monthly rating field of Location tab
        ''' </summary>
        ''' <value>Boolean indicating Monthly rating of Location tab</value>
        ''' <returns>Boolean indicating Monthly rating of Location tab</returns>
        Public Property MonthsRate() As Boolean
            Get
                Return m_MonthsRate
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MonthsRate, value, "MonthsRate", True)
            End Set
        End Property

        Public Property AggregateLimit() As Decimal
            Get
                Return m_AggregateLimit
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_AggregateLimit, value, "AggregateLimit", True)
            End Set
        End Property

        Public Property NumberOfEmployees() As Integer
            Get
                Return m_NumberOfEmployees
            End Get
            Set(value As Integer)
                ' Independent of the three employee counts above. With 10 full-time, 3 at 1 to 40
                ' days and 2 at 41 to 179 days, this still reads 0 unless set; nothing here adds
                ' them up to 15.
                Me.SetFieldValue(Of Integer)(m_NumberOfEmployees, value, "NumberOfEmployees", True)
            End Set
        End Property

        Public Property HasStateFederalFilings As Boolean
            Get
                Return m_HasStateFederalFilings
            End Get
            Set(value As Boolean)
                ' Independent of HasFMCSAFiling; each flag is set and tracked on its own.
                SetFieldValue(Of Boolean)(m_HasStateFederalFilings, value, "HasStateFederalFilings", True)
            End Set
        End Property

        ''' <summary>
        '''Gets or sets the value indicating whether or not this bus policylevel has a church extender
        ''' </summary>
        Public Property ChurchExtender() As Boolean
            Get
                Return m_ChurchExtender
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_ChurchExtender, value, "ChurchExtender", True)
            End Set
        End Property

        ''' <summary>
        '''Stores the choice to add additional interest
        ''' </summary>
        ''' <value>Boolean indicating additional interest need to be added</value>
        ''' <returns>Boolean indicating additional interest need to be added</returns>
        Public Property BrandsAndLabels() As Boolean
            Get
                Return m_BrandsAndLabels
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_BrandsAndLabels, value, "BrandsAndLabels", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the check value for Molten check box on Location tab
        ''' </summary>
        ''' <value>Boolean indicating Molten check value for Location tab</value>
        ''' <returns>Boolean indicating Molten check value for Location tab</returns>
        Public Property MoltenMaterial() As Boolean
            Get
                Return m_MoltenMaterial
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MoltenMaterial, value, "MoltenMaterial", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the PackageModificationAssignmentType value to LocationTab
        ''' </summary>
        ''' <value>Integer indicating PackageModificationAssignmentType of Location tab</value>
        ''' <returns>Integer indicating PackageModificationAssignmentType of Location tab</returns>
        Public Overridable Property PackageModificationAssignmentTypeId() As Integer
            Get
                Return m_PackageModificationAssignmentTypeId
            End Get
            Set(ByVal value As Integer)
                ' Overridable; an override must keep the SetFieldValue call with this name, or the
                ' change goes unrecorded.
                Me.SetFieldValue(Of Integer)(m_PackageModificationAssignmentTypeId, value, "PackageModificationAssignmentTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the value that determines if the user wishes insurance score rules
        ''' to issue a surcharge exception
        ''' </summary>
        ''' <value>Boolean indicating whether score rules should issue exceptions or surcharges</value>
        ''' <returns>Boolean indicating whether score rules should issue exceptions or surcharges</returns>
        Public Property IsSurchargeLenience() As Boolean
            Get
                Return m_IsSurchargeLenience
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_IsSurchargeLenience, value, "IsSurchargeLenience", True)
            End Set
        End Property

        ''' <summary>
        ''' Callers get a compiler warning. RiskGrade and RiskGradeLookupId are separate fields, and
        ''' setting either leaves the other unchanged; nothing here carries a grade across to the
        ''' lookup id.
        ''' </summary>
        <Obsolete("Grandfathered field. RiskGradeLookupId should be used instead")>
        Public Property RiskGrade() As String
            Get
                Return m_RiskGrade
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_RiskGrade, value, "RiskGrade", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the selected referral type for the Policy Level
        ''' </summary>
        ''' <value>Integer indicating ReferralTypeCode of Location tab</value>
        ''' <returns>Integer indicating ReferralTypeCode of Location tab</returns>
        Public Property ReferralTypeId() As Integer
            Get
                Return m_ReferralTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_ReferralTypeId, value, "ReferralTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the selected referral description for the Policy Level
        ''' </summary>
        ''' <value>String indicating ReferralDscr of Location tab</value>
        ''' <returns>String indicating ReferralDscr of Location tab</returns>
        Public Property ReferralDscr() As String
            Get
                Return m_ReferralDscr
            End Get
            Set(ByVal value As String)
                ' Not looked up from ReferralTypeId; the id and the description can disagree.
                Me.SetFieldValue(Of String)(m_ReferralDscr, value, "ReferralDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the employer business type Id 
        ''' </summary>
        ''' <value>Integer indicating Employer business type Id for the store account</value>
        ''' <returns>Integer indicating Employer business type Id for the store account</returns>
        Public Property EmployerBusinessTypeId() As Integer
            Get
                Return m_EmployerBusinessTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_EmployerBusinessTypeId, value, "EmployerBusinessTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the PreviousInsurerId of the primary customer
        ''' </summary>
        ''' <value>Integer indicating PreviousInsurerId of Location tab</value>
        ''' <returns>Integer indicating PreviousInsurerId of Location tab</returns>
        Public Property PreviousInsurerId() As Integer
            Get
                Return m_PreviousInsurerId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_PreviousInsurerId, value, "PreviousInsurerId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the current insurance carrier description for the primary customer
        ''' </summary>
        ''' <value>String indicating current insurance carrier description of Location tab</value>
        ''' <returns>String indicating current insurance carrier description of Location tab</returns>
        Public Property CurrentInsuranceCarrierDscr() As String
            Get
                Return m_CurrentInsuranceCarrierDscr
            End Get
            Set(ByVal value As String)
                ' Free text held apart from PreviousInsurerId; neither is filled in from the
                ' other.
                Me.SetFieldValue(Of String)(m_CurrentInsuranceCarrierDscr, value, "CurrentInsuranceCarrierDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the current employer name description for the primary customer
        ''' </summary>
        ''' <value>String indicating current employer name description of Location tab</value>
        ''' <returns>String indicating current employer name description of Location tab</returns>
        Public Property EmployerNameDscr() As String
            Get
                Return m_EmployerNameDscr
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_EmployerNameDscr, value, "EmployerNameDscr", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the current policy expiration date for the primary customer
        ''' </summary>
        ''' <value>InsDateTime indicating current policy expiration date of Location tab</value>
        ''' <returns>InsDateTime indicating current policy expiration date of Location tab</returns>
        Public Property CurrentPolicyExpDate() As InsDateTime
            Get
                Return m_CurrentPolicyExpDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Nothing until set; unlike UnitNum, no default date is created on read.
                Me.SetFieldValue(Of InsDateTime)(m_CurrentPolicyExpDate, value, "CurrentPolicyExpDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the current premium for the primary customer
        ''' </summary>
        ''' <value>Decimal indicating current premium of Location tab</value>
        ''' <returns>Decimal indicating current premium of Location tab</returns>
        Public Property CurrentPremium() As Decimal
            Get
                Return m_CurrentPremium
            End Get
            Set(ByVal value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_CurrentPremium, value, "CurrentPremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the manually created client identifier for the primary customer
        ''' </summary>
        ''' <value>String indicating manually created client identifier</value>
        ''' <returns>String indicating manually created client identifier</returns>
        Public Property ManuallyCreatedClientIdentifier() As String
            Get
                Return m_ManuallyCreatedClientIdentifier
            End Get
            Set(ByVal value As String)
                ' Stored as given, with no uniqueness check here; two records can hold the same
                ' identifier.
                Me.SetFieldValue(Of String)(m_ManuallyCreatedClientIdentifier, value, "ManuallyCreatedClientIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the InsuranceLapsedId for the primary customer
        ''' </summary>
        ''' <value>Integer indicating InsuranceLapsedId</value>
        ''' <returns>Integer indicating InsuranceLapsedId</returns>
        Public Property InsuranceLapsedId() As Integer
            Get
                Return m_InsuranceLapsedId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_InsuranceLapsedId, value, "InsuranceLapsedId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the GroupTypeId for the primary customer
        ''' </summary>
        ''' <value>Integer indicating GroupTypeId</value>
        ''' <returns>Integer indicating GroupTypeId</returns>
        Public Property GroupTypeId() As Integer
            Get
                Return m_GroupTypeId
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_GroupTypeId, value, "GroupTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the AnniversaryRatingEffectiveDate value for exclusive to the anniversary policy's coverage custom fields exluding the anniversary risk.
        ''' </summary>
        ''' <value>InsDateTime indicating AnniversaryRatingEffectiveDate for Coverage custom fields</value>
        ''' <returns>InsDateTime indicating AnniversaryRatingEffectiveDate for Coverage custom fields</returns>
        Public Property AnniversaryRatingEffectiveDate() As InsDateTime
            Get
                Return m_AnniversaryRatingEffectiveDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Nothing until set. No check that it falls before
                ' AnniversaryRatingExpirationDate, and either date may be Nothing while the other
                ' is set.
                Me.SetFieldValue(Of InsDateTime)(m_AnniversaryRatingEffectiveDate, value, "AnniversaryRatingEffectiveDate", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the AnniversaryRatingExpirationDate value for exclusive to the anniversary policy's coverage custom fields exluding the anniversary risk.
        ''' </summary>
        ''' <value>InsDateTime indicating AnniversaryRatingExpirationDate for Coverage custom fields</value>
        ''' <returns>InsDateTime indicating AnniversaryRatingExpirationDate for Coverage custom fields</returns>
        Public Property AnniversaryRatingExpirationDate() As InsDateTime
            Get
                Return m_AnniversaryRatingExpirationDate
            End Get
            Set(ByVal value As InsDateTime)
                ' Stored without comparing it to AnniversaryRatingEffectiveDate, so an expiration
                ' earlier than the effective date is accepted here.
                Me.SetFieldValue(Of InsDateTime)(m_AnniversaryRatingExpirationDate, value, "AnniversaryRatingExpirationDate", True)
            End Set
        End Property

        Public Property AacsCreditScoreNumeric() As Integer
            Get
                Return m_AacsCreditScoreNumeric
            End Get
            Set(ByVal value As Integer)
                ' Not parsed from AacsCreditScore. For example, setting AacsCreditScore to "700"
                ' leaves this at 0 until it is set on its own.
                Me.SetFieldValue(Of Integer)(m_AacsCreditScoreNumeric, value, "AacsCreditScoreNumeric", True)
            End Set
        End Property

        Public Property AacsMajorIncidentScore() As Integer
            Get
                Return m_AacsMajorIncidentScore
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_AacsMajorIncidentScore, value, "AacsMajorIncidentScore", True)
            End Set
        End Property

        Public Property AacsMinorIncidentScore() As Integer
            Get
                Return m_AacsMinorIncidentScore
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_AacsMinorIncidentScore, value, "AacsMinorIncidentScore", True)
            End Set
        End Property

        Public Property AacsClaimIncidentScore() As Integer
            Get
                Return m_AacsClaimIncidentScore
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Of Integer)(m_AacsClaimIncidentScore, value, "AacsClaimIncidentScore", True)
            End Set
        End Property


        ''' <summary>
        ''' Stores the CargoNumber
        ''' </summary>
        ''' <value>String indicating CargoNumber</value>
        ''' <returns>String indicating CargoNumber</returns>
        Public Property CargoNumber() As String
            Get
                Return m_CargoNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_CargoNumber, value, "CargoNumber", True)
            End Set
        End Property


        ''' <summary>
        ''' Stores the LiabilityNumber
        ''' </summary>
        ''' <value>String indicating LiabilityNumber</value>
        ''' <returns>String indicating LiabilityNumber</returns>
        Public Property LiabilityNumber() As String
            Get
                Return m_LiabilityNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_LiabilityNumber, value, "LiabilityNumber", True)
            End Set
        End Property

        Public Property FileNumber() As String
            Get
                Return m_FileNumber
            End Get
            Set(ByVal value As String)
                Me.SetFieldValue(Of String)(m_FileNumber, value, "FileNumber", True)
            End Set
        End Property

        Public Property GroupTypeDescription As String
            Get
                Return m_GroupTypeDescription
            End Get
            Set(value As String)
                ' Not looked up from GroupTypeId, so changing the id leaves the old description in
                ' place.
                SetFieldValue(Of String)(m_GroupTypeDescription, value, "GroupTypeDescription", True)
            End Set
        End Property


        Public Property IsRelocationOnly As Boolean
            Get
                Return m_IsRelocationOnly
            End Get
            Set(value As Boolean)
                SetFieldValue(Of Boolean)(m_IsRelocationOnly, value, "IsRelocationOnly", True)
            End Set
        End Property

        ''' <summary>
        ''' Foreign key to riskgradelookup table
        ''' </summary>
        Public Property RiskGradeLookupId() As Integer
            Get
                Return m_RiskGradeLookupId
            End Get
            Set(ByVal value As Integer)
                ' Replaces the obsolete RiskGrade, but RiskGrade is neither cleared nor updated
                ' when this changes. It reads 0 until set.
                Me.SetFieldValue(Of Integer)(m_RiskGradeLookupId, value, "RiskGradeLookupId", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the FilingLimit
        ''' </summary>
        ''' <value>Integer indicating FilingLimit</value>
        ''' <returns>Integer indicating FilingLimit</returns>
        Public Property FilingLimit() As Integer
            Get
                Return m_FilingLimit
            End Get
            Set(ByVal value As Integer)
                ' An Integer, unlike the Decimal AggregateLimit, so fractional amounts cannot be
                ' held and values above 2,147,483,647 do not fit.
                Me.SetFieldValue(Of Integer)(m_FilingLimit, value, "FilingLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' Stores the DOTNumber
        ''' </summary>
        ''' <value>String indicating DOTNumber</value>
        ''' <returns>String indicating DOTNumber</returns>
        Public Property DOTNumber() As String
            Get
                Return m_DOTNumber
            End Get
            Set(ByVal value As String)
                ' Held as text, so leading zeros and separators are kept exactly as set. No format
                ' check is made.
                Me.SetFieldValue(Of String)(m_DOTNumber, value, "DOTNumber", True)
            End Set
        End Property


        ''' <summary>
        ''' Stores the DocketNumber
        ''' </summary>
        ''' <value>String indicating DocketNumber</value>
        ''' <returns>String indicating DocketNumber</returns>
        Public Property DocketNumber() As String
            Get
                Return m_DocketNumber
            End Get
            Set(ByVal value As String)
                ' Text with no format or uniqueness check; Nothing until set.
                Me.SetFieldValue(Of String)(m_DocketNumber, value, "DocketNumber", True)
            End Set
        End Property

        Public Property HasFMCSAFiling() As Boolean
            Get
                Return m_HasFMCSAFiling
            End Get
            Set(ByVal value As Boolean)
                ' Not derived from DOTNumber or DocketNumber. A number can be filled in while this
                ' is False, and this is not enforced here.
                Me.SetFieldValue(Of Boolean)(m_HasFMCSAFiling, value, "HasFMCSAFiling", True)
            End Set
        End Property


#End Region


    End Class

End Namespace
