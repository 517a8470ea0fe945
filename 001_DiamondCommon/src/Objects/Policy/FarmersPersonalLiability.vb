' Holds one farmer's personal liability row of a policy image, keyed by location as well as by its
' own number, as a change-tracked record. Each field maps to a column of the
' FarmersPersonalLiability table and to a data-contract member, and each setter hands the new
' value to the inherited SetFieldValue under the member's contract name. The Address is not a
' column of this table: it lives through a link table and is exposed to the inherited Children
' machinery under the name "Address". UnitNum, PackageUnitNum and Address are created on first
' read. Three serialization callbacks blank six string fields to Nothing before writing and
' restore String.Empty after writing and after reading.
Imports System.Runtime.Serialization
Imports System.Xml.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects


Namespace Objects.Policy

    ''' <summary>
    ''' Four key columns identify a row, so the same farmerspersonalliability_num may appear under
    ''' different location_num values of one policy image.
    ''' </summary>
    <Serializable()> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "FarmersPersonalLiability", "", _
     New String() {"policy_id", "policyimage_num", "location_num", "farmerspersonalliability_num"})> _
    Public Class FarmersPersonalLiability
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithPackageUnitNum

#Region "  Class Data  "
        ''' <summary>
        ''' Part of the row key and of the address link key, although no interface in this class
        ''' requires it.
        ''' </summary>
        <DataField("location_num")> _
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Protected m_LocationNum As Int32
        ''' <summary>
        ''' Backs UnitNum. Its column and contract names are the strings returned by
        ''' ParentUnitNumFieldName and ParentUnitNumPropertyName, so they must be renamed together.
        ''' </summary>
        <DataField("farmerspersonalliability_num")> _
        <DataMember(Name:="FarmersPersonalLiabilityNumber", EmitDefaultValue:=False)> _
        Protected m_FarmersPersonalLiabilityNumber As IdValue
        <DataField("farmerspersonalliability_display_num")> _
        <DataMember(Name:="FarmersPersonalLiabilityDisplayNumber", EmitDefaultValue:=False)> _
        Protected m_FarmersPersonalLiabilityDisplayNumber As Int32
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Int32
        <DataField("package_unit_num")> _
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue
        <DataField("farmtype_id")> _
        <DataMember(Name:="FarmTypeId", EmitDefaultValue:=False)> _
        Protected m_FarmTypeId As Int32
        <DataField("numberoffarms")> _
        <DataMember(Name:="NumberOfFarms", EmitDefaultValue:=False)> _
        Protected m_NumberOfFarms As Int32
        <DataField("numberofacres")> _
        <DataMember(Name:="NumberOfAcres", EmitDefaultValue:=False)> _
        Protected m_NumberOfAcres As Int32
        <DataField("horse_liability")> _
        <DataMember(Name:="HorseLiability", EmitDefaultValue:=False)> _
        Protected m_HorseLiability As Boolean
        <DataField("payroll_liability")> _
        <DataMember(Name:="PayrollLiability", EmitDefaultValue:=False)> _
        Protected m_PayrollLiability As Boolean
        <DataField("number_of_horses")> _
        <DataMember(Name:="NumberOfHorses", EmitDefaultValue:=False)> _
        Protected m_NumberOfHorses As Int32
        <DataField("consenttoratetype_id")> _
        <DataMember(Name:="ConsentToRateTypeId", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateTypeId As Int32
        ''' <summary>
        ''' Decimal members marked EmitDefaultValue False are omitted when they are 0. Reading them
        ''' back still yields 0, so a zero premium round-trips unchanged.
        ''' </summary>
        <DataField("consenttorate_premium")> _
        <DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)> _
        Protected m_ConsentToRatePremium As Decimal
        <DataField("consenttorate_explanation")> _
        <DataMember(Name:="ConsentToRateExplanation", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateExplanation As String = String.Empty
        <DataField("individual_risk_filing_premium")> _
        <DataMember(Name:="IndividualRiskFilingPremium", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingPremium As Decimal
        <DataField("individual_risk_filing_explanation")> _
        <DataMember(Name:="IndividualRiskFilingExplanation", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingExplanation As String = String.Empty
        <DataField("total_payroll")> _
        <DataMember(Name:="TotalPayroll", EmitDefaultValue:=False)> _
        Protected m_TotalPayroll As Decimal
        <DataField("premium")> _
        <DataMember(Name:="Premium", EmitDefaultValue:=False)> _
        Protected m_Premium As Decimal
        <DataField("horse_premium")> _
        <DataMember(Name:="HorsePremium", EmitDefaultValue:=False)> _
        Protected m_HorsePremium As Decimal
        <DataField("payroll_premium")> _
        <DataMember(Name:="PayrollPremium", EmitDefaultValue:=False)> _
        Protected m_PayrollPremium As Decimal
        <DataField("numberoffarms_premium")> _
        <DataMember(Name:="NumberOfFarmsPremium", EmitDefaultValue:=False)> _
        Protected m_NumberOfFarmsPremium As Decimal
        <DataField("numberofacres_premium")> _
        <DataMember(Name:="NumberOfAcresPremium", EmitDefaultValue:=False)> _
        Protected m_NumberOfAcresPremium As Decimal
        <DataField("premium_annual")> _
        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumAnnual As Decimal
        <DataField("premium_guaranteed_rate_period")> _
        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_PremiumGuaranteedRatePeriod As Decimal
        <DataField("premium_normal")> _
        <DataMember(Name:="PremiumNormal", EmitDefaultValue:=False)> _
        Protected m_PremiumNormal As Decimal
        ''' <summary>
        ''' Unlike the other string fields, this has no String.Empty initializer, so Calc is Nothing
        ''' on a new instance until it is set or a serialization callback runs.
        ''' </summary>
        <DataField("calc")> _
        <DataMember(Name:="Calc", EmitDefaultValue:=False)> _
        Protected m_Calc As String
        <DataField("farmoperation_premium")> _
        <DataMember(Name:="FarmOperationPremium", EmitDefaultValue:=False)> _
        Protected m_FarmOperationPremium As Decimal
        <DataField("hasmostnumberofacres")> _
        <DataMember(Name:="HasMostNumberOfAcres", EmitDefaultValue:=False)> _
        Protected m_HasMostNumberOfAcres As Boolean
        <DataField("farm_questionnaire")> _
        <DataMember(Name:="FarmQuestionnaire", EmitDefaultValue:=False)> _
        Protected m_FarmQuestionnaire As Boolean
        <DataField("ctr_cov_eliminated")> _
        <DataMember(Name:="ConsentToRateCoverageEliminated", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateCoverageEliminated As String = String.Empty
        <DataField("ctr_cov_involved")> _
        <DataMember(Name:="ConsentToRateCoverageInvolved", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateCoverageInvolved As String = String.Empty
        <DataField("irf_prorata")> _
        <DataMember(Name:="IRFProrata", EmitDefaultValue:=False)> _
        Protected m_IRFProrata As Decimal
        <DataField("premisestype_id")> _
        <DataMember(Name:="PremisesTypeId", EmitDefaultValue:=False)> _
        Protected m_PremisesTypeId As Int32
        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty
        ''' <summary>
        ''' Has a DataMember but no DataField, so it travels with the contract but is not a column
        ''' of this table. It is stored through the LinkTable on the Address property.
        ''' </summary>
        <DataMember(Name:="Address", EmitDefaultValue:=False)> _
        Protected m_Address As Address
        ''' <summary>
        ''' Has no DataMember and is marked NonSerialized, so a copied or deserialized object starts
        ''' with Nothing here, and Children rebuilds the collection on first read.
        ''' </summary>
        <NonSerialized()> _
        Private m_Children As Children(Of FarmersPersonalLiability)
#End Region

#Region "Interface Implementations"

#Region "Interface: IOjbWithParentUnitNum"
        ''' <summary>
        ''' Returns the contract name of the number field, which is also the name UnitNum's setter
        ''' passes to SetFieldValue, not the CLR property name UnitNum.
        ''' </summary>
        Function ParentUnitNumPropertyName() As String Implements IObjWithParentUnitNum.ParentUnitNumPropertyName
            Return "FarmersPersonalLiabilityNumber"
        End Function
        Function ParentUnitNumFieldName() As String Implements IObjWithParentUnitNum.ParentUnitNumFieldName
            Return "farmerspersonalliability_num"
        End Function
        Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IObjWithParentUnitNum.SetParentNums
            Throw New NotImplementedException
        End Sub
#End Region

#Region "Interface: IPDetObjWithPackageUnitNum"
        ''' <summary>
        ''' Implements no interface despite sitting in this region. It is a plain change-tracked
        ''' accessor for the location key column.
        ''' </summary>
        Property LocationNum() As Int32
            Get
                Return m_LocationNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
            Get
                ' The getter creates the IdValue directly in the field, bypassing SetFieldValue,
                ' so readers never get Nothing.
                If m_FarmersPersonalLiabilityNumber Is Nothing Then
                    m_FarmersPersonalLiabilityNumber = New IdValue()
                End If
                Return m_FarmersPersonalLiabilityNumber
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_FarmersPersonalLiabilityNumber, value, "FarmersPersonalLiabilityNumber", True)
            End Set
        End Property

        Property DisplayNum() As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_FarmersPersonalLiabilityDisplayNumber
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_FarmersPersonalLiabilityDisplayNumber, value, "FarmersPersonalLiabilityDisplayNumber", True)
            End Set
        End Property

        Property PackagePartNum() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property
        Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property
#End Region

#End Region

#Region "  Public Properties  "

        ''' <summary>
        ''' FarmTypeId and the counts and flags that follow are stored values only. Nothing in this
        ''' class checks their ranges or derives one from another.
        ''' </summary>
        Public Property FarmTypeId() As Int32
            Get
                Return m_FarmTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_FarmTypeId, value, "FarmTypeId", True)
            End Set
        End Property

        Public Property NumberOfFarms() As Int32
            Get
                Return m_NumberOfFarms
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_NumberOfFarms, value, "NumberOfFarms", True)
            End Set
        End Property

        Public Property NumberOfAcres() As Int32
            Get
                Return m_NumberOfAcres
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_NumberOfAcres, value, "NumberOfAcres", True)
            End Set
        End Property

        Public Property HorseLiability() As Boolean
            Get
                Return m_HorseLiability
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_HorseLiability, value, "HorseLiability", True)
            End Set
        End Property

        Public Property PayrollLiability() As Boolean
            Get
                Return m_PayrollLiability
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_PayrollLiability, value, "PayrollLiability", True)
            End Set
        End Property

        Public Property NumberOfHorses() As Int32
            Get
                Return m_NumberOfHorses
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_NumberOfHorses, value, "NumberOfHorses", True)
            End Set
        End Property

        ''' <summary>
        ''' The consent-to-rate fields are independent members. Setting a type id here does not fill
        ''' or clear the premium, the explanation or the coverage strings.
        ''' </summary>
        Public Property ConsentToRateTypeId() As Int32
            Get
                Return m_ConsentToRateTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_ConsentToRateTypeId, value, "ConsentToRateTypeId", True)
            End Set
        End Property

        Public Property ConsentToRatePremium() As Decimal
            Get
                Return m_ConsentToRatePremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_ConsentToRatePremium, value, "ConsentToRatePremium", True)
            End Set
        End Property

        ''' <summary>
        ''' Can hold Nothing after a caller sets it so. The next serialization callback turns such a
        ''' value, or whitespace, into String.Empty.
        ''' </summary>
        Public Property ConsentToRateExplanation() As String
            Get
                Return m_ConsentToRateExplanation
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ConsentToRateExplanation, value, "ConsentToRateExplanation", True)
            End Set
        End Property

        Public Property IndividualRiskFilingPremium() As Decimal
            Get
                Return m_IndividualRiskFilingPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_IndividualRiskFilingPremium, value, "IndividualRiskFilingPremium", True)
            End Set
        End Property

        Public Property IndividualRiskFilingExplanation() As String
            Get
                Return m_IndividualRiskFilingExplanation
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_IndividualRiskFilingExplanation, value, "IndividualRiskFilingExplanation", True)
            End Set
        End Property

        Public Property TotalPayroll() As Decimal
            Get
                Return m_TotalPayroll
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_TotalPayroll, value, "TotalPayroll", True)
            End Set
        End Property

        ''' <summary>
        ''' Premium and the component premiums below are each set and read on their own. No property
        ''' here sums the horse, payroll, farm-count or acre premiums into Premium.
        ''' </summary>
        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_Premium, value, "Premium", True)
            End Set
        End Property

        Public Property HorsePremium() As Decimal
            Get
                Return m_HorsePremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_HorsePremium, value, "HorsePremium", True)
            End Set
        End Property

        Public Property PayrollPremium() As Decimal
            Get
                Return m_PayrollPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PayrollPremium, value, "PayrollPremium", True)
            End Set
        End Property

        Public Property NumberOfFarmsPremium() As Decimal
            Get
                Return m_NumberOfFarmsPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_NumberOfFarmsPremium, value, "NumberOfFarmsPremium", True)
            End Set
        End Property

        Public Property NumberOfAcresPremium() As Decimal
            Get
                Return m_NumberOfAcresPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_NumberOfAcresPremium, value, "NumberOfAcresPremium", True)
            End Set
        End Property

        Public Property PremiumAnnual() As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Property PremiumNormal() As Decimal
            Get
                Return m_PremiumNormal
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_PremiumNormal, value, "PremiumNormal", True)
            End Set
        End Property

        ''' <summary>
        ''' May return Nothing on a fresh object (see m_Calc), so callers should not assume an empty
        ''' string before a set or a serialization pass.
        ''' </summary>
        Public Property Calc() As String
            Get
                Return m_Calc
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Calc, value, "Calc", True)
            End Set
        End Property

        Public Property FarmOperationPremium() As Decimal
            Get
                Return m_FarmOperationPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_FarmOperationPremium, value, "FarmOperationPremium", True)
            End Set
        End Property

        Public Property HasMostNumberOfAcres() As Boolean
            Get
                Return m_HasMostNumberOfAcres
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_HasMostNumberOfAcres, value, "HasMostNumberOfAcres", True)
            End Set
        End Property

        Public Property FarmQuestionnaire() As Boolean
            Get
                Return m_FarmQuestionnaire
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(Of Boolean)(m_FarmQuestionnaire, value, "FarmQuestionnaire", True)
            End Set
        End Property

        Public Property ConsentToRateCoverageEliminated() As String
            Get
                Return m_ConsentToRateCoverageEliminated
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ConsentToRateCoverageEliminated, value, "ConsentToRateCoverageEliminated", True)
            End Set
        End Property

        Public Property ConsentToRateCoverageInvolved() As String
            Get
                Return m_ConsentToRateCoverageInvolved
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_ConsentToRateCoverageInvolved, value, "ConsentToRateCoverageInvolved", True)
            End Set
        End Property

        ''' <summary>
        ''' A stored Decimal like the premiums, omitted from contract output when it is 0.
        ''' </summary>
        Public Property IRFProrata() As Decimal
            Get
                Return m_IRFProrata
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(Of Decimal)(m_IRFProrata, value, "IRFProrata", True)
            End Set
        End Property

        Public Property PremisesTypeId() As Int32
            Get
                Return m_PremisesTypeId
            End Get
            Set(ByVal value As Int32)
                SetFieldValue(Of Int32)(m_PremisesTypeId, value, "PremisesTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Backed by the column dscr but exposed under the contract name Description.
        ''' </summary>
        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' The LinkTable attribute gives two column lists for FarmersPersonalLiabilityAddressLink.
        ''' The first joins this row's key columns with address_id, and the second lists further
        ''' link columns such as detailstatuscode_id and packagepart_num.
        ''' </summary>
        <LinkTable("FarmersPersonalLiabilityAddressLink", _
            New String() {"policy_id", "policyimage_num", "farmerspersonalliability_num", "location_num", "address_id"}, _
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
        Public Property Address() As Address
            Get
                ' A reader gets a blank Address rather than Nothing. ResetIsChanged is called on
                ' it before it is returned, and the field is set directly, not through
                ' SetFieldValue.
                If m_Address Is Nothing Then
                    m_Address = New Address()
                    m_Address.ResetIsChanged()
                End If
                Return m_Address
            End Get
            Set(ByVal value As Address)
                ' This is the only setter in the class that passes False as the last argument to
                ' SetFieldValue. Every scalar setter passes True.
                SetFieldValue(Of Address)(m_Address, value, "Address", False)
            End Set
        End Property
#End Region

#Region "  Public Methods  "

        Public Overrides ReadOnly Property Children() As Children
            Get
                ' Built once and cached. It wraps the base class's Children, so the entries the
                ' base already registers come first and Address is added on top. Any new child
                ' collection must be added in this block, or generic child walks will not see it.
                If m_Children Is Nothing Then
                    m_Children = New Children(Of FarmersPersonalLiability)(MyBase.Children)
                    ' Registers Address under the name "Address" with a getter and setter lambda.
                    ' Reading through the getter triggers the lazy Address creation above.
                    m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x, y) x.Address = y)

                    '' Auto Generated - If child collections are added to this object they must be added here.
                End If
                Return m_Children
            End Get
        End Property

#End Region

#Region "  Friend Methods  "

        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Runs before writing. Each of the six strings that is empty or whitespace becomes
            ' Nothing, and with EmitDefaultValue False that member is then left out. For example,
            ' Description "  " is not written at all.
            If String.IsNullOrWhiteSpace(m_ConsentToRateExplanation) Then
                m_ConsentToRateExplanation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_IndividualRiskFilingExplanation) Then
                m_IndividualRiskFilingExplanation = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Calc) Then
                m_Calc = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageEliminated) Then
                m_ConsentToRateCoverageEliminated = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_ConsentToRateCoverageInvolved) Then
                m_ConsentToRateCoverageInvolved = Nothing
            End If
            If String.IsNullOrWhiteSpace(m_Description) Then
                m_Description = Nothing
            End If
        End Sub

        <System.Runtime.Serialization.OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after writing and restores String.Empty to every one of the six fields that is
            ' Nothing. This includes m_Calc, so a Calc that was Nothing before serializing reads
            ' "" afterward.
            If m_ConsentToRateExplanation Is Nothing Then
                m_ConsentToRateExplanation = String.Empty
            End If
            If m_IndividualRiskFilingExplanation Is Nothing Then
                m_IndividualRiskFilingExplanation = String.Empty
            End If
            If m_Calc Is Nothing Then
                m_Calc = String.Empty
            End If
            If m_ConsentToRateCoverageEliminated Is Nothing Then
                m_ConsentToRateCoverageEliminated = String.Empty
            End If
            If m_ConsentToRateCoverageInvolved Is Nothing Then
                m_ConsentToRateCoverageInvolved = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

        <System.Runtime.Serialization.OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' The data-contract reader skips field initializers, so members left out of the input
            ' arrive as Nothing. This turns each of the six back into String.Empty, which gives
            ' Calc an empty string too.
            If m_ConsentToRateExplanation Is Nothing Then
                m_ConsentToRateExplanation = String.Empty
            End If
            If m_IndividualRiskFilingExplanation Is Nothing Then
                m_IndividualRiskFilingExplanation = String.Empty
            End If
            If m_Calc Is Nothing Then
                m_Calc = String.Empty
            End If
            If m_ConsentToRateCoverageEliminated Is Nothing Then
                m_ConsentToRateCoverageEliminated = String.Empty
            End If
            If m_ConsentToRateCoverageInvolved Is Nothing Then
                m_ConsentToRateCoverageInvolved = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
