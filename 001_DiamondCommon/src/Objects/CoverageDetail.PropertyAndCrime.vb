Imports Diamond.Common.Enums.MVR
Imports Ralrolor.RuleEngine.Common
Imports Diamond.Common.Objects
Imports System.Windows
Imports Diamond.Common.Enums.PassengerHazard
Imports Diamond.Common.Enums

Namespace Objects
Partial Public Class CoverageDetail
    Inherits InsPolicyDetailTableObject

#Region "Properties"

    ''' <summary>
    ''' Every property in this region has the same shape. The getter returns its m_ field as stored.
    ''' The setter passes that field, the new value, the property's own name as a string literal,
    ''' and True to SetFieldValue. No setter here checks range, sign, null, or how the value relates
    ''' to another property; the value is handed on exactly as given.
    ''' </summary>
    Public Property IfAnyBasis As Boolean
        Get
            ' The field is returned directly, with no default substituted on read.
            Return m_IfAnyBasis
        End Get
        Set(value As Boolean)
            ' The name literal must match the property name exactly. It is a plain string, so
            ' renaming the property does not update it, and the compiler does not flag a mismatch.
            Me.SetFieldValue(Of Boolean)(m_IfAnyBasis, value, "IfAnyBasis", True)
        End Set
    End Property

    ''' <summary>
    ''' PropertyDescription and CoverageDescription are two separate strings. Neither property reads
    ''' the other, so one can be filled while the other stays Nothing.
    ''' </summary>
    Public Property PropertyDescription As String
        Get
            ' Callers get the stored reference itself. Calling .Length or .Trim on it when it is
            ' Nothing throws NullReferenceException, so test it with String.IsNullOrEmpty before
            ' using string members on it.
            Return m_PropertyDescription
        End Get
        Set(value As String)
            ' Strings go through as given, including Nothing and the empty string. Nothing here
            ' trims them or limits their length.
            Me.SetFieldValue(Of String)(m_PropertyDescription, value, "PropertyDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' CoverageDescription follows the same string pattern as PropertyDescription. Any trim or
    ''' length limit added later has to go before the SetFieldValue call, because that call receives
    ''' the value exactly as it arrives in the setter.
    ''' </summary>
    Public Property CoverageDescription As String
        Get
            ' In Visual Basic, comparing this result with "" using the = operator is True for both
            ' Nothing and the empty string. String.Equals(x, "") is False when x is Nothing, so
            ' the two tests disagree on an unset value.
            Return m_CoverageDescription
        End Get
        Set(value As String)
            ' Changing this property's type means changing three things together: the setter
            ' parameter, the Of String type argument and the backing field.
            Me.SetFieldValue(Of String)(m_CoverageDescription, value, "CoverageDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' IsBurglaryAndRobbery and IsLimitToRobberyOnly are separate Booleans. Neither property reads
    ''' the other, so both can be True at the same time.
    ''' </summary>
    Public Property IsBurglaryAndRobbery As Boolean
        Get
            Return m_IsBurglaryAndRobbery
        End Get
        Set(value As Boolean)
            ' The Of Boolean type argument has to agree with the type of m_IsBurglaryAndRobbery
            ' and with the setter parameter. Changing one of them alone breaks the call.
            Me.SetFieldValue(Of Boolean)(m_IsBurglaryAndRobbery, value, "IsBurglaryAndRobbery", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfSwimmingPools and NumberOfAmusementAreas are independent counts. No total of the two
    ''' is kept in this region.
    ''' </summary>
    Public Property NumberOfSwimmingPools As Integer
        Get
            ' The getter returns only the field, so whatever SetFieldValue leaves in
            ' m_NumberOfSwimmingPools is what callers read back.
            Return m_NumberOfSwimmingPools
        End Get
        Set(value As Integer)
            ' Counts are plain Integers. No lower bound is checked before SetFieldValue, so a
            ' negative count is stored as given.
            Me.SetFieldValue(Of Integer)(m_NumberOfSwimmingPools, value, "NumberOfSwimmingPools", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfAmusementAreas has the same unchecked Integer shape as the pool count. Zero,
    ''' negative and very large counts all reach SetFieldValue unchanged.
    ''' </summary>
    Public Property NumberOfAmusementAreas As Integer
        Get
            Return m_NumberOfAmusementAreas
        End Get
        Set(value As Integer)
            ' A value outside the Integer range, such as a Long of 3000000000, never reaches this
            ' setter. Under Option Strict On that is a compile error; otherwise the implicit
            ' conversion to the Integer parameter throws OverflowException first.
            Me.SetFieldValue(Of Integer)(m_NumberOfAmusementAreas, value, "NumberOfAmusementAreas", True)
        End Set
    End Property

    ''' <summary>
    ''' TotalNumberOfCarTrips holds whole trips only. A Double such as 2.5 converted to this Integer
    ''' parameter is rounded by Visual Basic's banker's rounding to 2, and 3.5 becomes 4, before the
    ''' value gets here.
    ''' </summary>
    Public Property TotalNumberOfCarTrips As Integer
        Get
            Return m_TotalNumberOfCarTrips
        End Get
        Set(value As Integer)
            ' The literal "TotalNumberOfCarTrips" names the property, not the field
            ' m_TotalNumberOfCarTrips. This shows the convention every setter in this region
            ' follows.
            Me.SetFieldValue(Of Integer)(m_TotalNumberOfCarTrips, value, "TotalNumberOfCarTrips", True)
        End Set
    End Property

    ''' <summary>
    ''' IsIncreasedPeriodOfRestoration is a flag of its own. No line in this property reads
    ''' TimePeriodTypeId, ExtendedPeriodTypeId or any other period code.
    ''' </summary>
    Public Property IsIncreasedPeriodOfRestoration As Boolean
        Get
            Return m_IsIncreasedPeriodOfRestoration
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsIncreasedPeriodOfRestoration, value, "IsIncreasedPeriodOfRestoration", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfRatableEmployees feeds no computed value in this region. Nothing here reads it
    ''' except its own getter.
    ''' </summary>
    Public Property NumberOfRatableEmployees As Integer
        Get
            Return m_NumberOfRatableEmployees
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfRatableEmployees, value, "NumberOfRatableEmployees", True)
        End Set
    End Property

    ''' <summary>
    ''' FaithfulPerformanceOfDutyTypeId and IsFaithfulPerformanceOfDuty further down are
    ''' independent. A type code can be held while that flag is False.
    ''' </summary>
    Public Property FaithfulPerformanceOfDutyTypeId As Integer
        Get
            Return m_FaithfulPerformanceOfDutyTypeId
        End Get
        Set(value As Integer)
            ' The TypeId properties hold Integer codes. The value is not checked against any list
            ' here, so an unknown code is stored like a known one.
            Me.SetFieldValue(Of Integer)(m_FaithfulPerformanceOfDutyTypeId, value, "FaithfulPerformanceOfDutyTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' EmployeeTheftScheduleTypeId gets no special handling for zero. A stored 0 reads back as 0,
    ''' like any other code.
    ''' </summary>
    Public Property EmployeeTheftScheduleTypeId As Integer
        Get
            Return m_EmployeeTheftScheduleTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_EmployeeTheftScheduleTypeId, value, "EmployeeTheftScheduleTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfPremises and NumberOfAdditionalPremises are separate counts. A caller that needs
    ''' both, for example 3 and 2, must add them itself to get 5, because nothing here keeps a sum.
    ''' </summary>
    Public Property NumberOfPremises As Integer
        Get
            Return m_NumberOfPremises
        End Get
        Set(value As Integer)
            ' The property name passed to SetFieldValue is spelled the same as the field suffix
            ' after m_. That agreement holds across this region except for RatingTypeId.
            Me.SetFieldValue(Of Integer)(m_NumberOfPremises, value, "NumberOfPremises", True)
        End Set
    End Property

    ''' <summary>
    ''' FromDate and ToDate use InsDateTime rather than System.DateTime. If the property type
    ''' changes, the Of InsDateTime argument, the parameter and the field must change with it.
    ''' </summary>
    Public Property FromDate As InsDateTime
        Get
            Return m_FromDate
        End Get
        Set(value As InsDateTime)
            ' FromDate is stored independently of ToDate. Nothing here requires FromDate to come
            ' before ToDate, and the two can be set in either order with the same result.
            Me.SetFieldValue(Of InsDateTime)(m_FromDate, value, "FromDate", True)
        End Set
    End Property

    Public Property ToDate As InsDateTime
        Get
            Return m_ToDate
        End Get
        Set(value As InsDateTime)
            ' A ToDate earlier than FromDate is accepted here as well. Any ordering rule has to be
            ' enforced wherever the pair is read.
            Me.SetFieldValue(Of InsDateTime)(m_ToDate, value, "ToDate", True)
        End Set
    End Property

    ''' <summary>
    ''' IsRequireRecordOfChecks is a plain flag. No line in this property reads or writes any other
    ''' member.
    ''' </summary>
    Public Property IsRequireRecordOfChecks As Boolean
        Get
            Return m_IsRequireRecordOfChecks
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsRequireRecordOfChecks, value, "IsRequireRecordOfChecks", True)
        End Set
    End Property

    ''' <summary>
    ''' IsIncludeGuestsProperty has no link here to PropertyDescription or to any count property.
    ''' </summary>
    Public Property IsIncludeGuestsProperty As Boolean
        Get
            Return m_IsIncludeGuestsProperty
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsIncludeGuestsProperty, value, "IsIncludeGuestsProperty", True)
        End Set
    End Property

    ''' <summary>
    ''' IncludeSellingPrice has no Is prefix, unlike most flags here. The name literal below must
    ''' still read "IncludeSellingPrice" exactly, prefix or not.
    ''' </summary>
    Public Property IncludeSellingPrice As Boolean
        Get
            Return m_IncludeSellingPrice
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IncludeSellingPrice, value, "IncludeSellingPrice", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfAdditionalPremises is stored apart from NumberOfPremises. Nothing checks that the
    ''' additional count is smaller, equal or larger.
    ''' </summary>
    Public Property NumberOfAdditionalPremises As Integer
        Get
            Return m_NumberOfAdditionalPremises
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfAdditionalPremises, value, "NumberOfAdditionalPremises", True)
        End Set
    End Property

    ''' <summary>
    ''' This flag is linked to FaithfulPerformanceOfDutyTypeId only by name. Setting it False writes
    ''' no value into that type code.
    ''' </summary>
    Public Property IsFaithfulPerformanceOfDuty As Boolean
        Get
            Return m_IsFaithfulPerformanceOfDuty
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsFaithfulPerformanceOfDuty, value, "IsFaithfulPerformanceOfDuty", True)
        End Set
    End Property

    ''' <summary>
    ''' DesignatedJobSite is free text, not a code. Whitespace-only text is stored as given, and
    ''' String.IsNullOrWhiteSpace is the test that treats it as blank.
    ''' </summary>
    Public Property DesignatedJobSite As String
        Get
            Return m_DesignatedJobSite
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_DesignatedJobSite, value, "DesignatedJobSite", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfBurials and NumberOfBodies are separate Integers. A body count lower than the burial
    ''' count, such as 2 against 5, is accepted without error.
    ''' </summary>
    Public Property NumberOfBurials As Integer
        Get
            Return m_NumberOfBurials
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfBurials, value, "NumberOfBurials", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfBodies reads back whatever was last passed through its own setter. It is not derived
    ''' from NumberOfBurials.
    ''' </summary>
    Public Property NumberOfBodies As Integer
        Get
            Return m_NumberOfBodies
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfBodies, value, "NumberOfBodies", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfPastoralCounselors is a standalone count with no relation here to
    ''' NumberOfRatableEmployees.
    ''' </summary>
    Public Property NumberOfPastoralCounselors As Integer
        Get
            Return m_NumberOfPastoralCounselors
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfPastoralCounselors, value, "NumberOfPastoralCounselors", True)
        End Set
    End Property

    ''' <summary>
    ''' DescriptionOfOperations and ProductDescription are independent strings, and neither setter
    ''' caps their length.
    ''' </summary>
    Public Property DescriptionOfOperations As String
        Get
            Return m_DescriptionOfOperations
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_DescriptionOfOperations, value, "DescriptionOfOperations", True)
        End Set
    End Property

    ''' <summary>
    ''' An empty ProductDescription and a Nothing one both pass through. Only the stored reference
    ''' tells them apart.
    ''' </summary>
    Public Property ProductDescription As String
        Get
            Return m_ProductDescription
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_ProductDescription, value, "ProductDescription", True)
        End Set
    End Property

    ''' <summary>
    ''' Decimal carries 28 to 29 significant digits, so an amount such as 1234567.89 keeps every
    ''' cent without the binary rounding a Double would introduce.
    ''' </summary>
    Public Property SalesManufacturers As Decimal
        Get
            ' The getter adds no formatting. Decimal keeps its scale, so 1500.50 and 1500.5
            ' compare equal, but ToString gives "1500.50" for the first and "1500.5" for the
            ' second.
            Return m_SalesManufacturers
        End Get
        Set(value As Decimal)
            ' Each sales amount is a separate Decimal, stored without rounding. Nothing here sums
            ' the manufacturer, restaurant, package store and club amounts or keeps a total in
            ' step with them.
            Me.SetFieldValue(Of Decimal)(m_SalesManufacturers, value, "SalesManufacturers", True)
        End Set
    End Property

    Public Property SalesRestaurants As Decimal
        Get
            Return m_SalesRestaurants
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_SalesRestaurants, value, "SalesRestaurants", True)
        End Set
    End Property

    Public Property SalesPackageStores As Decimal
        Get
            Return m_SalesPackageStores
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_SalesPackageStores, value, "SalesPackageStores", True)
        End Set
    End Property

    ''' <summary>
    ''' A caller that wants the four sales amounts combined, for example 100 + 250.25 + 0 + 49.75,
    ''' gets 400.00 only by adding them itself.
    ''' </summary>
    Public Property SalesClubs As Decimal
        Get
            Return m_SalesClubs
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_SalesClubs, value, "SalesClubs", True)
        End Set
    End Property

    ''' <summary>
    ''' IsLimitationOfCoverageToInsuredPremises does not read NumberOfPremises or
    ''' NumberOfAdditionalPremises.
    ''' </summary>
    Public Property IsLimitationOfCoverageToInsuredPremises As Boolean
        Get
            Return m_IsLimitationOfCoverageToInsuredPremises
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsLimitationOfCoverageToInsuredPremises, value, "IsLimitationOfCoverageToInsuredPremises", True)
        End Set
    End Property

    ''' <summary>
    ''' IsAgreedValue and WaiveCoinsurance further down are separate flags. This setter passes
    ''' nothing to the other one.
    ''' </summary>
    Public Property IsAgreedValue As Boolean
        Get
            Return m_IsAgreedValue
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsAgreedValue, value, "IsAgreedValue", True)
        End Set
    End Property

    ''' <summary>
    ''' IndemnityOptionTypeId, ComputationMethodTypeId and ConstructionTypeId are each unchecked
    ''' Integer codes. None of them tests a relation with the others.
    ''' </summary>
    Public Property IndemnityOptionTypeId As Integer
        Get
            Return m_IndemnityOptionTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_IndemnityOptionTypeId, value, "IndemnityOptionTypeId", True)
        End Set
    End Property

    Public Property ComputationMethodTypeId As Integer
        Get
            Return m_ComputationMethodTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_ComputationMethodTypeId, value, "ComputationMethodTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' ConstructionTypeId is separate from RatingConstructionProtectionCodeTypeId further down. A
    ''' change to one is not copied into the other.
    ''' </summary>
    Public Property ConstructionTypeId As Integer
        Get
            Return m_ConstructionTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_ConstructionTypeId, value, "ConstructionTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' IsAdditionalInsurableInterests is a plain flag. No list or count sits beside it in this
    ''' region.
    ''' </summary>
    Public Property IsAdditionalInsurableInterests As Boolean
        Get
            Return m_IsAdditionalInsurableInterests
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsAdditionalInsurableInterests, value, "IsAdditionalInsurableInterests", True)
        End Set
    End Property

    ''' <summary>
    ''' CauseOfLossTypeId is independent of IsNamedPerils further down. The code and that flag can
    ''' disagree without any error raised here.
    ''' </summary>
    Public Property CauseOfLossTypeId As Integer
        Get
            Return m_CauseOfLossTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_CauseOfLossTypeId, value, "CauseOfLossTypeId", True)
        End Set
    End Property

    Public Property IsEarthquakeApplies As Boolean
        Get
            Return m_IsEarthquakeApplies
        End Get
        Set(value As Boolean)
            ' Turning IsEarthquakeApplies off passes nothing for EarthquakeManualPremium, so an
            ' earlier premium amount stays in its own field.
            Me.SetFieldValue(Of Boolean)(m_IsEarthquakeApplies, value, "IsEarthquakeApplies", True)
        End Set
    End Property

    Public Property EarthquakeManualPremium As Decimal
        Get
            Return m_EarthquakeManualPremium
        End Get
        Set(value As Decimal)
            ' This premium is stored independently of IsEarthquakeApplies. A premium can be held
            ' while that flag is False, and the flag can be True with a zero premium.
            Me.SetFieldValue(Of Decimal)(m_EarthquakeManualPremium, value, "EarthquakeManualPremium", True)
        End Set
    End Property

    Public Property IsExcludeWindstorm As Boolean
        Get
            Return m_IsExcludeWindstorm
        End Get
        Set(value As Boolean)
            ' Setting this exclusion flag changes no other property here, including
            ' CauseOfLossTypeId and ExceptedCauseOfLossTypeId.
            Me.SetFieldValue(Of Boolean)(m_IsExcludeWindstorm, value, "IsExcludeWindstorm", True)
        End Set
    End Property

    ''' <summary>
    ''' InflationGuardTypeId is a code alone. No percentage or amount is derived from it in this
    ''' property.
    ''' </summary>
    Public Property InflationGuardTypeId As Integer
        Get
            Return m_InflationGuardTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_InflationGuardTypeId, value, "InflationGuardTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' BusinessPropertyTypeId and PersonalPropertyTypeId are separate codes, and neither property
    ''' reads the other.
    ''' </summary>
    Public Property BusinessPropertyTypeId As Integer
        Get
            Return m_BusinessPropertyTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_BusinessPropertyTypeId, value, "BusinessPropertyTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' BasicGroupIIRateTypeId is stored as it stands. No rate value is looked up or computed from
    ''' it here.
    ''' </summary>
    Public Property BasicGroupIIRateTypeId As Integer
        Get
            Return m_BasicGroupIIRateTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_BasicGroupIIRateTypeId, value, "BasicGroupIIRateTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' ExceptedCauseOfLossTypeId may hold the same code as CauseOfLossTypeId. Nothing here rejects
    ''' the same number in both.
    ''' </summary>
    Public Property ExceptedCauseOfLossTypeId As Integer
        Get
            Return m_ExceptedCauseOfLossTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_ExceptedCauseOfLossTypeId, value, "ExceptedCauseOfLossTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' The name mentions a percentage, but the value is an Integer code. No percentage arithmetic
    ''' happens in this property.
    ''' </summary>
    Public Property MasonryVeneerLimitationPercentageTypeId As Integer
        Get
            Return m_MasonryVeneerLimitationPercentageTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_MasonryVeneerLimitationPercentageTypeId, value, "MasonryVeneerLimitationPercentageTypeId", True)
        End Set
    End Property

    Public Property PersonalPropertyTypeId As Integer
        Get
            Return m_PersonalPropertyTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_PersonalPropertyTypeId, value, "PersonalPropertyTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' RatingConstructionProtectionCodeTypeId is kept apart from ProtectionClassId. A caller
    ''' reading one learns nothing about the other from this class.
    ''' </summary>
    Public Property RatingConstructionProtectionCodeTypeId As Integer
        Get
            Return m_RatingConstructionProtectionCodeTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_RatingConstructionProtectionCodeTypeId, value, "RatingConstructionProtectionCodeTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' IsBusinessIncomePremiumAdjustment sits beside BusinessIncomeTypeId and
    ''' IsExcludeBusinessIncome, but no line links the three.
    ''' </summary>
    Public Property IsBusinessIncomePremiumAdjustment As Boolean
        Get
            Return m_IsBusinessIncomePremiumAdjustment
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsBusinessIncomePremiumAdjustment, value, "IsBusinessIncomePremiumAdjustment", True)
        End Set
    End Property

    ''' <summary>
    ''' IsApartmentOrCondominium and IsDwellingStructure are separate flags, and both can be True
    ''' together.
    ''' </summary>
    Public Property IsApartmentOrCondominium As Boolean
        Get
            Return m_IsApartmentOrCondominium
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsApartmentOrCondominium, value, "IsApartmentOrCondominium", True)
        End Set
    End Property

    ''' <summary>
    ''' IsLimitExcludesCostOfPowerHeatRefrigeration does not read PowerSupplyTypeId or any other
    ''' supply code.
    ''' </summary>
    Public Property IsLimitExcludesCostOfPowerHeatRefrigeration As Boolean
        Get
            Return m_IsLimitExcludesCostOfPowerHeatRefrigeration
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsLimitExcludesCostOfPowerHeatRefrigeration, value, "IsLimitExcludesCostOfPowerHeatRefrigeration", True)
        End Set
    End Property

    ''' <summary>
    ''' BusinessIncomeTypeId keeps its value when IsExcludeBusinessIncome is True. Resolving that
    ''' combination is left to whatever reads both.
    ''' </summary>
    Public Property BusinessIncomeTypeId As Integer
        Get
            Return m_BusinessIncomeTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_BusinessIncomeTypeId, value, "BusinessIncomeTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' CivilAuthorityIncreasedCoveragePeriodTypeId is separate from TimePeriodTypeId,
    ''' WaitingPeriodTypeId and ExtendedPeriodTypeId.
    ''' </summary>
    Public Property CivilAuthorityIncreasedCoveragePeriodTypeId As Integer
        Get
            Return m_CivilAuthorityIncreasedCoveragePeriodTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_CivilAuthorityIncreasedCoveragePeriodTypeId, value, "CivilAuthorityIncreasedCoveragePeriodTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' TimePeriodTypeId, WaitingPeriodTypeId and ExtendedPeriodTypeId are three independent codes.
    ''' No waiting period is subtracted from, or added to, another period here.
    ''' </summary>
    Public Property TimePeriodTypeId As Integer
        Get
            Return m_TimePeriodTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_TimePeriodTypeId, value, "TimePeriodTypeId", True)
        End Set
    End Property

    Public Property WaitingPeriodTypeId As Integer
        Get
            Return m_WaitingPeriodTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_WaitingPeriodTypeId, value, "WaitingPeriodTypeId", True)
        End Set
    End Property

    Public Property ExtendedPeriodTypeId As Integer
        Get
            Return m_ExtendedPeriodTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_ExtendedPeriodTypeId, value, "ExtendedPeriodTypeId", True)
        End Set
    End Property

    Public Property IsMaximumPeriod As Boolean
        Get
            Return m_IsMaximumPeriod
        End Get
        Set(value As Boolean)
            ' This flag is stored on its own. Setting it does not clear or change
            ' ExtendedPeriodTypeId, TimePeriodTypeId or NumberOfDaysTypeId.
            Me.SetFieldValue(Of Boolean)(m_IsMaximumPeriod, value, "IsMaximumPeriod", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfDaysTypeId is typed as a code like the other TypeId properties, unlike
    ''' NumberOfMonths, which is a plain count. Nothing converts one into the other.
    ''' </summary>
    Public Property NumberOfDaysTypeId As Integer
        Get
            Return m_NumberOfDaysTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfDaysTypeId, value, "NumberOfDaysTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' IsOrdinaryPayrollLimitationExclusion does not read NumberOfDaysTypeId or any period code.
    ''' </summary>
    Public Property IsOrdinaryPayrollLimitationExclusion As Boolean
        Get
            Return m_IsOrdinaryPayrollLimitationExclusion
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsOrdinaryPayrollLimitationExclusion, value, "IsOrdinaryPayrollLimitationExclusion", True)
        End Set
    End Property

    Public Property SquareFeetUsedMercantile As Integer
        Get
            Return m_SquareFeetUsedMercantile
        End Get
        Set(value As Integer)
            ' The mercantile, manufacturing and rental square footages are three separate
            ' Integers. Nothing here computes a combined area or checks one against another.
            Me.SetFieldValue(Of Integer)(m_SquareFeetUsedMercantile, value, "SquareFeetUsedMercantile", True)
        End Set
    End Property

    Public Property SquareFeetUsedManufacturing As Integer
        Get
            Return m_SquareFeetUsedManufacturing
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_SquareFeetUsedManufacturing, value, "SquareFeetUsedManufacturing", True)
        End Set
    End Property

    ''' <summary>
    ''' A caller that needs the whole area adds the three footages, for example 1200 + 800 + 500 =
    ''' 2500. Visual Basic checks Integer overflow by default, so a sum past Integer.MaxValue throws
    ''' OverflowException.
    ''' </summary>
    Public Property SquareFeetUsedRental As Integer
        Get
            Return m_SquareFeetUsedRental
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_SquareFeetUsedRental, value, "SquareFeetUsedRental", True)
        End Set
    End Property

    Public Property NumberOfMonths As Integer
        Get
            Return m_NumberOfMonths
        End Get
        Set(value As Integer)
            ' NumberOfMonths is a free Integer and is not tied to MonthlyPeriodTypeId. Zero and
            ' negative values are stored as given.
            Me.SetFieldValue(Of Integer)(m_NumberOfMonths, value, "NumberOfMonths", True)
        End Set
    End Property

    Public Property IsDwellingStructure As Boolean
        Get
            Return m_IsDwellingStructure
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsDwellingStructure, value, "IsDwellingStructure", True)
        End Set
    End Property

    ''' <summary>
    ''' Setting IsExcludeBusinessIncome writes nothing into BusinessIncomeTypeId or
    ''' IsWithExtraExpense. The setter passes only its own field.
    ''' </summary>
    Public Property IsExcludeBusinessIncome As Boolean
        Get
            Return m_IsExcludeBusinessIncome
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsExcludeBusinessIncome, value, "IsExcludeBusinessIncome", True)
        End Set
    End Property

    ''' <summary>
    ''' IsVehicleExclusion is a plain flag with no related count or code here.
    ''' </summary>
    Public Property IsVehicleExclusion As Boolean
        Get
            Return m_IsVehicleExclusion
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsVehicleExclusion, value, "IsVehicleExclusion", True)
        End Set
    End Property

    ''' <summary>
    ''' IsAntiVirusWaiver is a plain flag. Nothing else in this region reads it.
    ''' </summary>
    Public Property IsAntiVirusWaiver As Boolean
        Get
            Return m_IsAntiVirusWaiver
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsAntiVirusWaiver, value, "IsAntiVirusWaiver", True)
        End Set
    End Property

    ''' <summary>
    ''' LocationTypeId holds an Integer code, not a reference to a location object. No lookup
    ''' happens in this property.
    ''' </summary>
    Public Property LocationTypeId As Integer
        Get
            Return m_LocationTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_LocationTypeId, value, "LocationTypeId", True)
        End Set
    End Property

    Public Property AverageRate As Decimal
        Get
            Return m_AverageRate
        End Get
        Set(value As Decimal)
            ' AverageRate is a stored value, not a computed one. Setting
            ' IsRecomputeBlanketAverageRate does not change it here.
            Me.SetFieldValue(Of Decimal)(m_AverageRate, value, "AverageRate", True)
        End Set
    End Property

    Public Property EffectiveMonth As Integer
        Get
            Return m_EffectiveMonth
        End Get
        Set(value As Integer)
            ' The effective month and day are separate Integers with no range check. For example,
            ' EffectiveMonth 2 with EffectiveDay 30 is stored without complaint, but New
            ' DateTime(year, 2, 30) built from them would throw ArgumentOutOfRangeException.
            Me.SetFieldValue(Of Integer)(m_EffectiveMonth, value, "EffectiveMonth", True)
        End Set
    End Property

    ''' <summary>
    ''' An EffectiveDay of 0 or 32 is stored as well. Only code that builds a date from the month
    ''' and day pair would reject it.
    ''' </summary>
    Public Property EffectiveDay As Integer
        Get
            Return m_EffectiveDay
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_EffectiveDay, value, "EffectiveDay", True)
        End Set
    End Property

    Public Property ExpirationMonth As Integer
        Get
            Return m_ExpirationMonth
        End Get
        Set(value As Integer)
            ' The expiration month and day follow the same rule as the effective pair. Nothing
            ' here compares them with EffectiveMonth and EffectiveDay, so an expiration earlier in
            ' the year than the effective date is stored as given.
            Me.SetFieldValue(Of Integer)(m_ExpirationMonth, value, "ExpirationMonth", True)
        End Set
    End Property

    ''' <summary>
    ''' The month and day pair carries no year. An expiration of 1/31 after an effective date of
    ''' 12/1 is stored without any year, so a reading that crosses the year end must supply the
    ''' years itself.
    ''' </summary>
    Public Property ExpirationDay As Integer
        Get
            Return m_ExpirationDay
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_ExpirationDay, value, "ExpirationDay", True)
        End Set
    End Property

    Public Property IsLimitToRobberyOnly As Boolean
        Get
            Return m_IsLimitToRobberyOnly
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsLimitToRobberyOnly, value, "IsLimitToRobberyOnly", True)
        End Set
    End Property

    ''' <summary>
    ''' This flag changes neither MinimumDeductible nor MaximumDeductible. Treating those amounts as
    ''' percentages, for example 2 meaning 2 percent, is up to their readers.
    ''' </summary>
    Public Property IsWindstormOrHailDeductiblePercentage As Boolean
        Get
            Return m_IsWindstormOrHailDeductiblePercentage
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsWindstormOrHailDeductiblePercentage, value, "IsWindstormOrHailDeductiblePercentage", True)
        End Set
    End Property

    ''' <summary>
    ''' IsWithExtraExpense is a plain flag. It is not read by the business income properties above.
    ''' </summary>
    Public Property IsWithExtraExpense As Boolean
        Get
            Return m_IsWithExtraExpense
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsWithExtraExpense, value, "IsWithExtraExpense", True)
        End Set
    End Property

    Public Property IsRecomputeBlanketAverageRate As Boolean
        Get
            Return m_IsRecomputeBlanketAverageRate
        End Get
        Set(value As Boolean)
            ' This is only a stored flag. Setting it to True does not recompute AverageRate in
            ' this setter.
            Me.SetFieldValue(Of Boolean)(m_IsRecomputeBlanketAverageRate, value, "IsRecomputeBlanketAverageRate", True)
        End Set
    End Property

    ''' <summary>
    ''' PowerSupplyTypeId and CommunicationSupplyTypeId are independent codes, and a value in one
    ''' implies nothing about the other.
    ''' </summary>
    Public Property PowerSupplyTypeId As Integer
        Get
            Return m_PowerSupplyTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_PowerSupplyTypeId, value, "PowerSupplyTypeId", True)
        End Set
    End Property

    Public Property CommunicationSupplyTypeId As Integer
        Get
            Return m_CommunicationSupplyTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_CommunicationSupplyTypeId, value, "CommunicationSupplyTypeId", True)
        End Set
    End Property

    Public Property DepositPremiumFactor As Decimal
        Get
            Return m_DepositPremiumFactor
        End Get
        Set(value As Decimal)
            ' The factor is a Decimal kept at full precision. For example, 0.125 is stored as
            ' 0.125, not rounded to cents.
            Me.SetFieldValue(Of Decimal)(m_DepositPremiumFactor, value, "DepositPremiumFactor", True)
        End Set
    End Property

    ''' <summary>
    ''' Despite its name, this property holds a Decimal amount, not a flag. Zero is stored like any
    ''' other value.
    ''' </summary>
    Public Property TaxExcludedFromAllCausesOfLossExceptTheft As Decimal
        Get
            Return m_TaxExcludedFromAllCausesOfLossExceptTheft
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_TaxExcludedFromAllCausesOfLossExceptTheft, value, "TaxExcludedFromAllCausesOfLossExceptTheft", True)
        End Set
    End Property

    ''' <summary>
    ''' IsManufacturersConsequentialLossAssumption is a plain flag with no linked amount here.
    ''' </summary>
    Public Property IsManufacturersConsequentialLossAssumption As Boolean
        Get
            Return m_IsManufacturersConsequentialLossAssumption
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsManufacturersConsequentialLossAssumption, value, "IsManufacturersConsequentialLossAssumption", True)
        End Set
    End Property

    Public Property RatingTypeId As Integer
        Get
            ' This getter reads m_RatingTypeIdId, the same field the setter below writes. If the
            ' two ever name different fields, a value that was set would not read back.
            Return m_RatingTypeIdId
        End Get
        Set(value As Integer)
            ' The backing field is m_RatingTypeIdId, but the name passed to SetFieldValue is
            ' "RatingTypeId". The string follows the property, not the field, so renaming either
            ' one leaves the other unchanged.
            Me.SetFieldValue(Of Integer)(m_RatingTypeIdId, value, "RatingTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' IsBuildersRiskRenovation is separate from PermissionToOccupyAfter. Setting it does not
    ''' require that date to hold any particular value.
    ''' </summary>
    Public Property IsBuildersRiskRenovation As Boolean
        Get
            Return m_IsBuildersRiskRenovation
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsBuildersRiskRenovation, value, "IsBuildersRiskRenovation", True)
        End Set
    End Property

    ''' <summary>
    ''' MonthlyPeriodTypeId and NumberOfMonths are not linked in this region. A code and a count
    ''' that disagree are both kept.
    ''' </summary>
    Public Property MonthlyPeriodTypeId As Integer
        Get
            Return m_MonthlyPeriodTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_MonthlyPeriodTypeId, value, "MonthlyPeriodTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' MiningPropertiesBusinessIncomeTypeId is stored apart from BusinessIncomeTypeId. Setting one
    ''' passes nothing to the other.
    ''' </summary>
    Public Property MiningPropertiesBusinessIncomeTypeId As Integer
        Get
            Return m_MiningPropertiesBusinessIncomeTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_MiningPropertiesBusinessIncomeTypeId, value, "MiningPropertiesBusinessIncomeTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' LimitsOnLossPaymentsTypeId is an unchecked code. No amount limit is computed from it here.
    ''' </summary>
    Public Property LimitsOnLossPaymentsTypeId As Integer
        Get
            Return m_LimitsOnLossPaymentsTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_LimitsOnLossPaymentsTypeId, value, "LimitsOnLossPaymentsTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' IsAllIncludedInBlanketRating is separate from IsRecomputeBlanketAverageRate and AverageRate,
    ''' and no line here reads them.
    ''' </summary>
    Public Property IsAllIncludedInBlanketRating As Boolean
        Get
            Return m_IsAllIncludedInBlanketRating
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsAllIncludedInBlanketRating, value, "IsAllIncludedInBlanketRating", True)
        End Set
    End Property

    ''' <summary>
    ''' SprinklerTypeId is a code alone. It is not checked against ConstructionTypeId or
    ''' ProtectionClassId.
    ''' </summary>
    Public Property SprinklerTypeId As Integer
        Get
            Return m_SprinklerTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_SprinklerTypeId, value, "SprinklerTypeId", True)
        End Set
    End Property

    Public Property FeetToFireHydrant As Integer
        Get
            Return m_FeetToFireHydrant
        End Get
        Set(value As Integer)
            ' Distance to the hydrant is a whole number of feet, but MilesToFireDepartment below
            ' is a Decimal. A value such as 2.5 miles keeps its fraction, while feet are whole
            ' numbers only.
            Me.SetFieldValue(Of Integer)(m_FeetToFireHydrant, value, "FeetToFireHydrant", True)
        End Set
    End Property

    Public Property MilesToFireDepartment As Decimal
        Get
            Return m_MilesToFireDepartment
        End Get
        Set(value As Decimal)
            ' This is kept apart from FeetToFireHydrant. No unit conversion or cross-check between
            ' the two happens here.
            Me.SetFieldValue(Of Decimal)(m_MilesToFireDepartment, value, "MilesToFireDepartment", True)
        End Set
    End Property

    ''' <summary>
    ''' JobClassification is free text, and no list of allowed values is applied in its setter.
    ''' </summary>
    Public Property JobClassification As String
        Get
            Return m_JobClassification
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_JobClassification, value, "JobClassification", True)
        End Set
    End Property

    ''' <summary>
    ''' ILFTable is stored as text. String.Equals is case-sensitive by default, while Visual Basic's
    ''' = operator follows Option Compare, so the same two keys can match under one test and not the
    ''' other.
    ''' </summary>
    Public Property ILFTable As String
        Get
            Return m_ILFTable
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_ILFTable, value, "ILFTable", True)
        End Set
    End Property

    ''' <summary>
    ''' ExcludeProductsCompletedOperations has no Is prefix, and its literal keeps the property name
    ''' exactly.
    ''' </summary>
    Public Property ExcludeProductsCompletedOperations As Boolean
        Get
            Return m_ExcludeProductsCompletedOperations
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_ExcludeProductsCompletedOperations, value, "ExcludeProductsCompletedOperations", True)
        End Set
    End Property

    ''' <summary>
    ''' IsARated is a plain flag. No rate property is written when it changes.
    ''' </summary>
    Public Property IsARated As Boolean
        Get
            Return m_IsARated
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsARated, value, "IsARated", True)
        End Set
    End Property

    Public Property ELPARate As Decimal
        Get
            Return m_ELPARate
        End Get
        Set(value As Decimal)
            ' ELPARate and ManualElpaRate are separate values, and setting one does not touch the
            ' other. Each name literal keeps its own property's casing: "ELPARate" here and
            ' "ManualElpaRate" below.
            Me.SetFieldValue(Of Decimal)(m_ELPARate, value, "ELPARate", True)
        End Set
    End Property

    Public Property ManualElpaRate As Decimal
        Get
            Return m_ManualElpaRate
        End Get
        Set(value As Decimal)
            ' The casing in this literal differs from ELPARate above. It must still match this
            ' property's name exactly.
            Me.SetFieldValue(Of Decimal)(m_ManualElpaRate, value, "ManualElpaRate", True)
        End Set
    End Property

    ''' <summary>
    ''' DeductiblePerTypeId is a code apart from MinimumDeductible and MaximumDeductible, and none
    ''' of the three reads another.
    ''' </summary>
    Public Property DeductiblePerTypeId As Integer
        Get
            Return m_DeductiblePerTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_DeductiblePerTypeId, value, "DeductiblePerTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' PersonalPropertyRateGradeTypeId is independent of PersonalPropertyTypeId. A grade can be set
    ''' with no personal property code.
    ''' </summary>
    Public Property PersonalPropertyRateGradeTypeId As Integer
        Get
            Return m_PersonalPropertyRateGradeTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_PersonalPropertyRateGradeTypeId, value, "PersonalPropertyRateGradeTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' CommercialOccupancyTypeId is an unchecked Integer code like the other TypeId properties.
    ''' </summary>
    Public Property CommercialOccupancyTypeId As Integer
        Get
            Return m_CommercialOccupancyTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_CommercialOccupancyTypeId, value, "CommercialOccupancyTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' ProtectionClassId ends in Id rather than TypeId, but it is stored the same way, as an
    ''' unchecked Integer.
    ''' </summary>
    Public Property ProtectionClassId As Integer
        Get
            Return m_ProtectionClassId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_ProtectionClassId, value, "ProtectionClassId", True)
        End Set
    End Property

    ''' <summary>
    ''' SpecialClassCodeTypeId does not read JobClassification or any other class-related text.
    ''' </summary>
    Public Property SpecialClassCodeTypeId As Integer
        Get
            Return m_SpecialClassCodeTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_SpecialClassCodeTypeId, value, "SpecialClassCodeTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' NumberOfCardHolders is a plain count with no relation here to NumberOfRatableEmployees.
    ''' </summary>
    Public Property NumberOfCardHolders As Integer
        Get
            Return m_NumberOfCardHolders
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_NumberOfCardHolders, value, "NumberOfCardHolders", True)
        End Set
    End Property

    Public Property ShouldSyncWithMasterCoverage As Boolean
        Get
            Return m_ShouldSyncWithMasterCoverage
        End Get
        Set(value As Boolean)
            ' Only the flag is stored here. Setting it does not copy or compare any values from
            ' another coverage in this setter.
            Me.SetFieldValue(Of Boolean)(m_ShouldSyncWithMasterCoverage, value, "ShouldSyncWithMasterCoverage", True)
        End Set
    End Property

    Public Property FirstMillionPremium As Decimal
        Get
            Return m_FirstMillionPremium
        End Get
        Set(value As Decimal)
            ' The first-million and second-through-fifth-million premiums are separate Decimals.
            ' Nothing here adds them together, so a total must be built from both. For example,
            ' 1200.00 plus 800.00 gives 2000.00.
            Me.SetFieldValue(Of Decimal)(m_FirstMillionPremium, value, "FirstMillionPremium", True)
        End Set
    End Property

    ''' <summary>
    ''' SecondThroughFifthMillionPremium may be zero while FirstMillionPremium is not, and nothing
    ''' here checks either against the other.
    ''' </summary>
    Public Property SecondThroughFifthMillionPremium As Decimal
        Get
            Return m_SecondThroughFifthMillionPremium
        End Get
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(m_SecondThroughFifthMillionPremium, value, "SecondThroughFifthMillionPremium", True)
        End Set
    End Property

    ''' <summary>
    ''' IsInsuranceAgentOrManufacturerOrWholesaler is not linked to ManufacturerName. The flag can
    ''' be False while that name is filled.
    ''' </summary>
    Public Property IsInsuranceAgentOrManufacturerOrWholesaler As Boolean
        Get
            Return m_IsInsuranceAgentOrManufacturerOrWholesaler
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsInsuranceAgentOrManufacturerOrWholesaler, value, "IsInsuranceAgentOrManufacturerOrWholesaler", True)
        End Set
    End Property

    ''' <summary>
    ''' DuplicateRecordsTypeId and StorageContainerTypeId are independent codes.
    ''' </summary>
    Public Property DuplicateRecordsTypeId As Integer
        Get
            Return m_DuplicateRecordsTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_DuplicateRecordsTypeId, value, "DuplicateRecordsTypeId", True)
        End Set
    End Property

    Public Property StorageContainerTypeId As Integer
        Get
            Return m_StorageContainerTypeId
        End Get
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(m_StorageContainerTypeId, value, "StorageContainerTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' ManufacturerName, ClassOrHourOfLabel and IssuerOfLabel are three separate strings. Filling
    ''' one does not require the others.
    ''' </summary>
    Public Property ManufacturerName As String
        Get
            Return m_ManufacturerName
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_ManufacturerName, value, "ManufacturerName", True)
        End Set
    End Property

    Public Property ClassOrHourOfLabel As String
        Get
            Return m_ClassOrHourOfLabel
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_ClassOrHourOfLabel, value, "ClassOrHourOfLabel", True)
        End Set
    End Property

    Public Property IssuerOfLabel As String
        Get
            Return m_IssuerOfLabel
        End Get
        Set(value As String)
            Me.SetFieldValue(Of String)(m_IssuerOfLabel, value, "IssuerOfLabel", True)
        End Set
    End Property

    ''' <summary>
    ''' IsLibrary is a plain flag, and no line in this region reads it.
    ''' </summary>
    Public Property IsLibrary As Boolean
        Get
            Return m_IsLibrary
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsLibrary, value, "IsLibrary", True)
        End Set
    End Property

    ''' <summary>
    ''' IncludeTheftFromUnattendedVehicle has no Is prefix. It is not tied to IsBurglaryAndRobbery
    ''' or IsVehicleExclusion.
    ''' </summary>
    Public Property IncludeTheftFromUnattendedVehicle As Boolean
        Get
            Return m_IncludeTheftFromUnattendedVehicle
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IncludeTheftFromUnattendedVehicle, value, "IncludeTheftFromUnattendedVehicle", True)
        End Set
    End Property

    ''' <summary>
    ''' IsNamedPerils does not clear or set CauseOfLossTypeId. The setter passes only
    ''' m_IsNamedPerils.
    ''' </summary>
    Public Property IsNamedPerils As Boolean
        Get
            Return m_IsNamedPerils
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsNamedPerils, value, "IsNamedPerils", True)
        End Set
    End Property

    ''' <summary>
    ''' WaiveCoinsurance is independent of IsAgreedValue above, and both can be True.
    ''' </summary>
    Public Property WaiveCoinsurance As Boolean
        Get
            Return m_WaiveCoinsurance
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_WaiveCoinsurance, value, "WaiveCoinsurance", True)
        End Set
    End Property

    ''' <summary>
    ''' ExcludingOtherStock is a plain flag with no related amount in this region.
    ''' </summary>
    Public Property ExcludingOtherStock As Boolean
        Get
            Return m_ExcludingOtherStock
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_ExcludingOtherStock, value, "ExcludingOtherStock", True)
        End Set
    End Property

    ''' <summary>
    ''' ReplacementCost is a Boolean, not an amount. It holds only True or False, so any cost figure
    ''' must be kept in some other member.
    ''' </summary>
    Public Property ReplacementCost As Boolean
        Get
            Return m_ReplacementCost
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_ReplacementCost, value, "ReplacementCost", True)
        End Set
    End Property

    Public Property MinimumPremiumFullterm As Decimal
        Get
            Return m_MinimumPremiumFullterm
        End Get
        Set(value As Decimal)
            ' The literal keeps the property's casing, "MinimumPremiumFullterm", with a lowercase
            ' t. A differently cased string would not match.
            Me.SetFieldValue(Of Decimal)(m_MinimumPremiumFullterm, value, "MinimumPremiumFullterm", True)
        End Set
    End Property

    ''' <summary>
    ''' IsFarmMachinery and ConstructionMaterialsHandlingEquipment are independent flags, and both
    ''' can be True at once.
    ''' </summary>
    Public Property IsFarmMachinery As Boolean
        Get
            Return m_IsFarmMachinery
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsFarmMachinery, value, "IsFarmMachinery", True)
        End Set
    End Property

    Public Property ConstructionMaterialsHandlingEquipment As Boolean
        Get
            Return m_ConstructionMaterialsHandlingEquipment
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_ConstructionMaterialsHandlingEquipment, value, "ConstructionMaterialsHandlingEquipment", True)
        End Set
    End Property

    ''' <summary>
    ''' IsPropertyNormallyCarriedByYou is a plain flag. Nothing here reads it.
    ''' </summary>
    Public Property IsPropertyNormallyCarriedByYou As Boolean
        Get
            Return m_IsPropertyNormallyCarriedByYou
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsPropertyNormallyCarriedByYou, value, "IsPropertyNormallyCarriedByYou", True)
        End Set
    End Property

    Public Property MinimumDeductible As Decimal
        Get
            Return m_MinimumDeductible
        End Get
        Set(value As Decimal)
            ' MinimumDeductible and MaximumDeductible are stored independently. For example,
            ' setting MinimumDeductible to 1000 and then MaximumDeductible to 500 stores both
            ' values with no error raised here.
            Me.SetFieldValue(Of Decimal)(m_MinimumDeductible, value, "MinimumDeductible", True)
        End Set
    End Property

    Public Property MaximumDeductible As Decimal
        Get
            Return m_MaximumDeductible
        End Get
        Set(value As Decimal)
            ' Nothing here checks the maximum against MinimumDeductible. Zero and negative amounts
            ' also pass through as given.
            Me.SetFieldValue(Of Decimal)(m_MaximumDeductible, value, "MaximumDeductible", True)
        End Set
    End Property

    ''' <summary>
    ''' IsInside is a plain flag with no link to any location code.
    ''' </summary>
    Public Property IsInside As Boolean
        Get
            Return m_IsInside
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_IsInside, value, "IsInside", True)
        End Set
    End Property

    ''' <summary>
    ''' BreakageMarringScratchingOrExposureToLight is one Boolean covering the whole named group. It
    ''' cannot hold a separate value for each part.
    ''' </summary>
    Public Property BreakageMarringScratchingOrExposureToLight As Boolean
        Get
            Return m_BreakageMarringScratchingOrExposureToLight
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_BreakageMarringScratchingOrExposureToLight, value, "BreakageMarringScratchingOrExposureToLight", True)
        End Set
    End Property

    Public Property PermissionToOccupyAfter As InsDateTime
        Get
            Return m_PermissionToOccupyAfter
        End Get
        Set(value As InsDateTime)
            ' This date is stored independently. Nothing here compares it with FromDate or ToDate.
            Me.SetFieldValue(Of InsDateTime)(m_PermissionToOccupyAfter, value, "PermissionToOccupyAfter", True)
        End Set
    End Property

    ''' <summary>
    ''' HasFreezingExclusion is independent of IsExcludeWindstorm and the other exclusion flags
    ''' above.
    ''' </summary>
    Public Property HasFreezingExclusion As Boolean
        Get
            Return m_HasFreezingExclusion
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_HasFreezingExclusion, value, "HasFreezingExclusion", True)
        End Set
    End Property

    ''' <summary>
    ''' HasExplosionRuptureOrBursting keeps the same name-literal rule as every other setter here:
    ''' the string must match the property name exactly.
    ''' </summary>
    Public Property HasExplosionRuptureOrBursting As Boolean
        Get
            Return m_HasExplosionRuptureOrBursting
        End Get
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(m_HasExplosionRuptureOrBursting, value, "HasExplosionRuptureOrBursting", True)
        End Set
    End Property

    Public Property HasMechanicalBreakdown As Boolean
        Get
            Return m_HasMechanicalBreakdown
        End Get
        Set(value As Boolean)
            ' This flag, HasFreezingExclusion and HasExplosionRuptureOrBursting are independent
            ' Booleans. Setting one leaves the others unchanged.
            Me.SetFieldValue(Of Boolean)(m_HasMechanicalBreakdown, value, "HasMechanicalBreakdown", True)
        End Set
    End Property

#End Region

End Class
End Namespace
