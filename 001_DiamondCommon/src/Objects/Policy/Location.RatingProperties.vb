Imports Evmedex.Common.Extensions
Imports System.ComponentModel.DataAnnotations
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy.RatingInterfaces
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Objects.Logging
Imports Diamond.Common.Objects.Policy

Namespace Objects.Policy
Partial Public Class Location
    Inherits InsPolicyEntity
    Implements IPDetObjWithModifiers, IPDetObjWithDisplayableQualities, IPDetObjWithPackageUnitNum,
        IPDetObjWithCoverages, IPDetObjWithTerritory2Num, IPDetObjWithProtectionClass, IPDetObjWithFireInfo,
        IObjWithLinkNumber, IPDetObjWithAddedDeletedImageNum, ICoverageDefaultPlanRiskWithCoverages

#Region " Properties "


    ''' <summary>
    ''' Every setter here goes through SetFieldValue rather than assigning its m_ field, so the
    ''' change is recorded for tracking and saving. Assigning a backing field directly elsewhere in
    ''' the class skips that record. The string argument is the name the change is recorded under,
    ''' and it matches the property name, so renaming a property means changing that literal too.
    ''' </summary>
    Public Property OrdLawPercent As Decimal
        Get
            Return m_OrdLawPercent
        End Get
        Set(value As Decimal)
            ' Each setter passes True as the last argument to SetFieldValue. A property added to
            ' this file matches the others only if it passes the same value, so check what that
            ' argument means before changing it on any one property.
            SetFieldValue(Of Decimal)(m_OrdLawPercent, value, "OrdLawPercent", True)
        End Set
    End Property

    ''' <summary>
    ''' None of the properties in this file carries an Implements clause except DisplayNum. A caller
    ''' holding only one of the interface references listed on the class cannot reach this value or
    ''' the others here through that reference.
    ''' </summary>
    Public Property InitialResidenceLiability As Boolean
        Get
            ' A Boolean has no third state. Through this getter, a flag that was never assigned
            ' cannot be told apart from one deliberately set to the value it already holds.
            Return m_InitialResidenceLiability
        End Get
        Set(value As Boolean)
            ' The explicit Of Boolean names the same type as the field and the value. If the
            ' property type changes, the field, the value parameter and this type argument have to
            ' change together.
            SetFieldValue(Of Boolean)(m_InitialResidenceLiability, value, "InitialResidenceLiability", True)
        End Set
    End Property

    ''' <summary>
    ''' InitialResidenceLiability and InitialResidencePio are stored in separate fields. Setting one
    ''' leaves the other as it was, so both, either or neither may be True.
    ''' </summary>
    Public Property InitialResidencePio As Boolean
        Get
            Return m_InitialResidencePio
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_InitialResidencePio, value, "InitialResidencePio", True)
        End Set
    End Property

    ''' <summary>
    ''' The literal "UnOccupied" is passed exactly as written, mixed casing included. Any code that
    ''' finds this change by its recorded name works against that exact spelling and casing.
    ''' </summary>
    Public Property UnOccupied As Boolean
        Get
            Return m_UnOccupied
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_UnOccupied, value, "UnOccupied", True)
        End Set
    End Property

    ''' <summary>
    ''' This flag is held apart from the WindHailExclusion flags and the wind and hail deductible
    ''' and limit further down. Changing it leaves all of those untouched.
    ''' </summary>
    Public Property TreesIncludeWindstorm As Boolean
        Get
            Return m_TreesIncludeWindstorm
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_TreesIncludeWindstorm, value, "TreesIncludeWindstorm", True)
        End Set
    End Property

    ''' <summary>
    ''' The setter's single step is the SetFieldValue call. Turning this flag on or off has no other
    ''' side effect written in this file, such as adding or removing a structure.
    ''' </summary>
    Public Property OtherStructure As Boolean
        Get
            Return m_OtherStructure
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_OtherStructure, value, "OtherStructure", True)
        End Set
    End Property

    ''' <summary>
    ''' The setter passes a Boolean to SetFieldValue and nothing else, so this flag stores no detail
    ''' about any interest beyond True or False.
    ''' </summary>
    Public Property AdditionalInterest As Boolean
        Get
            Return m_AdditionalInterest
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_AdditionalInterest, value, "AdditionalInterest", True)
        End Set
    End Property

    ''' <summary>
    ''' CentralFireAlarm, LocalAlarms, PoliceFireDeptAlarm and FireAlarmTypeId are separate fields.
    ''' Setting one of them changes no other, so keeping them consistent is up to the caller.
    ''' </summary>
    Public Property CentralFireAlarm As Boolean
        Get
            Return m_CentralFireAlarm
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_CentralFireAlarm, value, "CentralFireAlarm", True)
        End Set
    End Property

    ''' <summary>
    ''' LessorsLiabilityContractor and LessorsLiabilitySubsidary are two separate flags. No
    ''' exclusivity is checked, so both may be True at the same time.
    ''' </summary>
    Public Property LessorsLiabilityContractor As Boolean
        Get
            Return m_LessorsLiabilityContractor
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_LessorsLiabilityContractor, value, "LessorsLiabilityContractor", True)
        End Set
    End Property

    Public Property LessorsLiabilitySubsidary As Boolean
        Get
            Return m_LessorsLiabilitySubsidary
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_LessorsLiabilitySubsidary, value, "LessorsLiabilitySubsidary", True)
        End Set
    End Property

    ''' <summary>
    ''' Stories is Decimal rather than Integer, so a fractional count such as 1.5 is stored as
    ''' given, not rounded.
    ''' </summary>
    Public Property Stories As Decimal
        Get
            ' The getter returns the stored Decimal unchanged. A caller that converts it with CInt
            ' gets banker's rounding, so 2.5 becomes 2 and 3.5 becomes 4.
            Return m_Stories
        End Get
        Set(value As Decimal)
            ' A zero or negative story count, such as -1, is passed on as given. This setter
            ' applies no minimum.
            SetFieldValue(Of Decimal)(m_Stories, value, "Stories", True)
        End Set
    End Property

    ''' <summary>
    ''' Decimal holds base-10 values exactly, so 0.1 plus 0.2 gives exactly 0.3 here, where Double
    ''' would not.
    ''' </summary>
    Public Property HurricaneComponent As Decimal
        Get
            Return m_HurricaneComponent
        End Get
        Set(value As Decimal)
            ' Decimal carries about 28 to 29 significant digits. A caller converting a Double such
            ' as 1E30 to Decimal gets an OverflowException before this setter is ever reached.
            SetFieldValue(Of Decimal)(m_HurricaneComponent, value, "HurricaneComponent", True)
        End Set
    End Property

    ''' <summary>
    ''' NonHurricaneComponent is stored independently of HurricaneComponent. No total of the two is
    ''' kept or checked, so values such as 120.50 and 80.25 can be stored without any combined
    ''' figure being updated.
    ''' </summary>
    Public Property NonHurricaneComponent As Decimal
        Get
            Return m_NonHurricaneComponent
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_NonHurricaneComponent, value, "NonHurricaneComponent", True)
        End Set
    End Property

    ''' <summary>
    ''' The Id setters check no range. Any Integer, including 0 or a negative value, is passed on to
    ''' SetFieldValue as given.
    ''' </summary>
    Public Property FireAlarmTypeId As Integer
        Get
            Return m_FireAlarmTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_FireAlarmTypeId, value, "FireAlarmTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' The hurricane construction Ids on this and the next two properties are Integer values. They
    ''' are kept apart from the Decimal HurricaneComponent amounts, and setting one changes neither
    ''' of the others.
    ''' </summary>
    Public Property HurricaneWallConnectionTypeId As Integer
        Get
            Return m_HurricaneWallConnectionTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_HurricaneWallConnectionTypeId, value, "HurricaneWallConnectionTypeId", True)
        End Set
    End Property

    Public Property WindowProtectionId As Integer
        Get
            Return m_WindowProtectionId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_WindowProtectionId, value, "WindowProtectionId", True)
        End Set
    End Property

    Public Property HurricaneRoofTypeId As Integer
        Get
            Return m_HurricaneRoofTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_HurricaneRoofTypeId, value, "HurricaneRoofTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Chimneys and Hearths are separate Boolean fields. Setting either one does not change the
    ''' other.
    ''' </summary>
    Public Property Chimneys As Boolean
        Get
            Return m_Chimneys
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Chimneys, value, "Chimneys", True)
        End Set
    End Property

    ''' <summary>
    ''' String setters pass Nothing and "" through unchanged, and this code does not tell the two
    ''' apart.
    ''' </summary>
    Public Property DescriptionOccupancy As String
        Get
            ' The getter returns the string exactly as stored, because the setter does no
            ' trimming. For example, " Rental" with a leading space stays distinct from "Rental".
            Return m_DescriptionOccupancy
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_DescriptionOccupancy, value, "DescriptionOccupancy", True)
        End Set
    End Property

    ''' <summary>
    ''' FirstClassCity is a flag held apart from CityLimitsTypeId further down. Neither setter
    ''' updates the other, so the two can disagree.
    ''' </summary>
    Public Property FirstClassCity As Boolean
        Get
            Return m_FirstClassCity
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_FirstClassCity, value, "FirstClassCity", True)
        End Set
    End Property

    Public Property Hearths As Boolean
        Get
            Return m_Hearths
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Hearths, value, "Hearths", True)
        End Set
    End Property

    ''' <summary>
    ''' PreFab is independent of the MobileHome properties further down. Setting it leaves
    ''' MobileHomeSkirtId and MobileHomeEffectiveDate as they were.
    ''' </summary>
    Public Property PreFab As Boolean
        Get
            Return m_PreFab
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_PreFab, value, "PreFab", True)
        End Set
    End Property

    ''' <summary>
    ''' PremiumGroupEc is an Integer, unlike the Decimal premium amounts in this file. A Decimal
    ''' such as 2.5 passed through CInt becomes 2 by banker's rounding before this setter sees it.
    ''' </summary>
    Public Property PremiumGroupEc As Integer
        Get
            Return m_PremiumGroupEc
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PremiumGroupEc, value, "PremiumGroupEc", True)
        End Set
    End Property

    ''' <summary>
    ''' This factor is held as text, while HurricaneComponent and NonHurricaneComponent are Decimal.
    ''' Any arithmetic needs a conversion first. Values such as "1.05" and "1.050" are different
    ''' strings, so text comparisons treat them as unequal.
    ''' </summary>
    Public Property HurricaneComponentFactor As String
        Get
            ' Arithmetic needs the text parsed first. Decimal.Parse throws on Nothing or on text
            ' that is not a number, and without an explicit culture it follows the current
            ' culture, so "1.05" can parse differently where the comma is the decimal separator.
            Return m_HurricaneComponentFactor
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_HurricaneComponentFactor, value, "HurricaneComponentFactor", True)
        End Set
    End Property

    Public Property NumberofFamiliesId As Integer
        Get
            Return m_NumberofFamiliesId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_NumberofFamiliesId, value, "NumberofFamiliesId", True)
        End Set
    End Property

    ''' <summary>
    ''' The recorded literal keeps the property's own spelling, "Questionaire". Code that finds this
    ''' change by name must use that same spelling.
    ''' </summary>
    Public Property Questionaire As Boolean
        Get
            Return m_Questionaire
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Questionaire, value, "Questionaire", True)
        End Set
    End Property

    Public Property SatelliteDishExclusion As Boolean
        Get
            Return m_SatelliteDishExclusion
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_SatelliteDishExclusion, value, "SatelliteDishExclusion", True)
        End Set
    End Property

    ''' <summary>
    ''' SecondaryPropertySurcharge is a flag only. No surcharge amount is stored beside it among
    ''' these properties.
    ''' </summary>
    Public Property SecondaryPropertySurcharge As Boolean
        Get
            Return m_SecondaryPropertySurcharge
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_SecondaryPropertySurcharge, value, "SecondaryPropertySurcharge", True)
        End Set
    End Property

    ''' <summary>
    ''' ExperienceDiscount is a flag with no companion percentage or amount among these properties.
    ''' Any discount size has to come from elsewhere.
    ''' </summary>
    Public Property ExperienceDiscount As Boolean
        Get
            Return m_ExperienceDiscount
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_ExperienceDiscount, value, "ExperienceDiscount", True)
        End Set
    End Property

    Public Property WaterDamageLimitTypeId As Integer
        Get
            Return m_WaterDamageLimitTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_WaterDamageLimitTypeId, value, "WaterDamageLimitTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' PublicProtectionTypeId is stored apart from PrefDiscProtectionClassId further down. Setting
    ''' one does not set the other.
    ''' </summary>
    Public Property PublicProtectionTypeId As Integer
        Get
            Return m_PublicProtectionTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PublicProtectionTypeId, value, "PublicProtectionTypeId", True)
        End Set
    End Property

    Public Property VormmBurglaryLimitTypeId As Integer
        Get
            Return m_VormmBurglaryLimitTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_VormmBurglaryLimitTypeId, value, "VormmBurglaryLimitTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' Premium values stay Decimal so amounts keep their exact cents through the setter.
    ''' </summary>
    Public Property PremiumNormal As Decimal
        Get
            ' Decimal keeps the scale it was given. A premium set as 100.10 reads back and prints
            ' as "100.10", while 100.1 prints as "100.1", even though the two compare equal.
            Return m_PremiumNormal
        End Get
        Set(value As Decimal)
            ' A negative premium is passed on as given, because this setter applies no sign check.
            SetFieldValue(Of Decimal)(m_PremiumNormal, value, "PremiumNormal", True)
        End Set
    End Property

    ''' <summary>
    ''' ReplacementCostContents and ReplacementCostDwelling further down are separate flags. Neither
    ''' one changes the LossSettlementCov strings.
    ''' </summary>
    Public Property ReplacementCostContents As Boolean
        Get
            Return m_ReplacementCostContents
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_ReplacementCostContents, value, "ReplacementCostContents", True)
        End Set
    End Property

    Public Property CityLimitsTypeId As Integer
        Get
            Return m_CityLimitsTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_CityLimitsTypeId, value, "CityLimitsTypeId", True)
        End Set
    End Property

    ''' <summary>
    ''' CoastalWindDeductible and WindHailDeductible hold amounts as Decimal. SectionIDeductibleId,
    ''' EarthquakeDeductibleId and WindHailLimitId hold Integer Ids, so the two kinds are not
    ''' interchangeable and need no conversion between them here.
    ''' </summary>
    Public Property CoastalWindDeductible As Decimal
        Get
            ' CoastalWindDeductible and WindHailDeductible are held in separate fields. Setting
            ' one leaves the other as it was, and no rule here makes them equal or exclusive.
            Return m_CoastalWindDeductible
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_CoastalWindDeductible, value, "CoastalWindDeductible", True)
        End Set
    End Property

    Public Property CondoRentedTypeId As Integer
        Get
            Return m_CondoRentedTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_CondoRentedTypeId, value, "CondoRentedTypeId", True)
        End Set
    End Property

    Public Property ReplacementCostDwelling As Boolean
        Get
            Return m_ReplacementCostDwelling
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_ReplacementCostDwelling, value, "ReplacementCostDwelling", True)
        End Set
    End Property

    ''' <summary>
    ''' This member is Private, so callers reach it only through an IPDetObjWithDisplayNum
    ''' reference, never as Location.DisplayNum. Its backing field is m_LocationDisplayNum, and the
    ''' change is recorded as "LocationDisplayNum" rather than under the interface member's name.
    ''' Anything that looks up this change by name must use that string.
    ''' </summary>
    Private Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_LocationDisplayNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_LocationDisplayNum, value, "LocationDisplayNum", True)
        End Set
    End Property

    ''' <summary>
    ''' This amount is not derived from WindHailLimitId. Changing that Id leaves this value
    ''' unchanged, and the reverse also holds.
    ''' </summary>
    Public Property WindHailDeductible As Decimal
        Get
            Return m_WindHailDeductible
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_WindHailDeductible, value, "WindHailDeductible", True)
        End Set
    End Property

    Public Property DebrisRemoval As Boolean
        Get
            Return m_DebrisRemoval
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_DebrisRemoval, value, "DebrisRemoval", True)
        End Set
    End Property

    Public Property RowTownhouse As Boolean
        Get
            Return m_RowTownhouse
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_RowTownhouse, value, "RowTownhouse", True)
        End Set
    End Property

    ''' <summary>
    ''' FireResistive and SprinklerSystem are plain flags. Setting either leaves the alarm flags and
    ''' FireAlarmTypeId untouched.
    ''' </summary>
    Public Property FireResistive As Boolean
        Get
            Return m_FireResistive
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_FireResistive, value, "FireResistive", True)
        End Set
    End Property

    Public Property SprinklerSystem As Boolean
        Get
            Return m_SprinklerSystem
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_SprinklerSystem, value, "SprinklerSystem", True)
        End Set
    End Property

    Public Property LocalAlarms As Boolean
        Get
            Return m_LocalAlarms
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_LocalAlarms, value, "LocalAlarms", True)
        End Set
    End Property

    Public Property PoliceFireDeptAlarm As Boolean
        Get
            Return m_PoliceFireDeptAlarm
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_PoliceFireDeptAlarm, value, "PoliceFireDeptAlarm", True)
        End Set
    End Property

    ''' <summary>
    ''' The three PrefDisc Ids on this and the next two properties are set independently, so any mix
    ''' of values can be stored. No combined discount is computed here.
    ''' </summary>
    Public Property PrefDiscStabilityTypeId As Integer
        Get
            Return m_PrefDiscStabilityTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PrefDiscStabilityTypeId, value, "PrefDiscStabilityTypeId", True)
        End Set
    End Property

    Public Property PrefDiscDwellingageId As Integer
        Get
            Return m_PrefDiscDwellingageId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PrefDiscDwellingageId, value, "PrefDiscDwellingageId", True)
        End Set
    End Property

    Public Property PrefDiscProtectionClassId As Integer
        Get
            Return m_PrefDiscProtectionClassId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PrefDiscProtectionClassId, value, "PrefDiscProtectionClassId", True)
        End Set
    End Property

    ''' <summary>
    ''' ReplacementValueId is an Integer Id with no link to the ReplacementCost flags. Each of those
    ''' setters writes only its own field.
    ''' </summary>
    Public Property ReplacementValueId As Integer
        Get
            Return m_ReplacementValueId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_ReplacementValueId, value, "ReplacementValueId", True)
        End Set
    End Property

    Public Property WindHailLimitId As Integer
        Get
            Return m_WindHailLimitId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_WindHailLimitId, value, "WindHailLimitId", True)
        End Set
    End Property

    Public Property SectionIDeductibleId As Integer
        Get
            Return m_SectionIDeductibleId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_SectionIDeductibleId, value, "SectionIDeductibleId", True)
        End Set
    End Property

    Public Property MobileHomeSkirtId As Integer
        Get
            Return m_MobileHomeSkirtId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_MobileHomeSkirtId, value, "MobileHomeSkirtId", True)
        End Set
    End Property

    ''' <summary>
    ''' MobileHomeEffectiveDate is typed as InsDateTime rather than Date. The setter hands the value
    ''' to SetFieldValue with Of InsDateTime, which matches the field type.
    ''' </summary>
    Public Property MobileHomeEffectiveDate As InsDateTime
        Get
            Return m_MobileHomeEffectiveDate
        End Get
        Set(value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_MobileHomeEffectiveDate, value, "MobileHomeEffectiveDate", True)
        End Set
    End Property

    ''' <summary>
    ''' ExpandedUnderwriting is a single flag. Setting it triggers nothing else written in this
    ''' file.
    ''' </summary>
    Public Property ExpandedUnderwriting As Boolean
        Get
            Return m_ExpandedUnderwriting
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_ExpandedUnderwriting, value, "ExpandedUnderwriting", True)
        End Set
    End Property

    ''' <summary>
    ''' The four loss settlement values for coverages A to D are independent strings. Setting one
    ''' leaves the other three as they were.
    ''' </summary>
    Public Property LossSettlementCovD As String
        Get
            Return m_LossSettlementCovD
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_LossSettlementCovD, value, "LossSettlementCovD", True)
        End Set
    End Property

    ''' <summary>
    ''' The loss settlement properties are declared from D up to A. That order has no effect on
    ''' storage, since each has its own field and literal.
    ''' </summary>
    Public Property LossSettlementCovC As String
        Get
            Return m_LossSettlementCovC
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_LossSettlementCovC, value, "LossSettlementCovC", True)
        End Set
    End Property

    Public Property LossSettlementCovB As String
        Get
            Return m_LossSettlementCovB
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_LossSettlementCovB, value, "LossSettlementCovB", True)
        End Set
    End Property

    Public Property LossSettlementCovA As String
        Get
            Return m_LossSettlementCovA
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_LossSettlementCovA, value, "LossSettlementCovA", True)
        End Set
    End Property

    Public Property InGround As Boolean
        Get
            Return m_InGround
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_InGround, value, "InGround", True)
        End Set
    End Property

    Public Property Deadbolt As Boolean
        Get
            Return m_Deadbolt
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Deadbolt, value, "Deadbolt", True)
        End Set
    End Property

    ''' <summary>
    ''' SecondaryHeating and PrimaryHeating are free text, and nothing here stops both holding the
    ''' same value, such as "Gas". Comparing them with = is case-sensitive under the default Option
    ''' Compare Binary, so "gas" and "Gas" differ.
    ''' </summary>
    Public Property SecondaryHeating As String
        Get
            Return m_SecondaryHeating
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_SecondaryHeating, value, "SecondaryHeating", True)
        End Set
    End Property

    Public Property PrimaryHeating As String
        Get
            Return m_PrimaryHeating
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_PrimaryHeating, value, "PrimaryHeating", True)
        End Set
    End Property

    ''' <summary>
    ''' LeadLiabilityExclusion, like the other exclusion flags here, stores only True or False. It
    ''' does not remove or alter any coverage in this setter.
    ''' </summary>
    Public Property LeadLiabilityExclusion As Boolean
        Get
            Return m_LeadLiabilityExclusion
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_LeadLiabilityExclusion, value, "LeadLiabilityExclusion", True)
        End Set
    End Property

    Public Property SpecialAdditions As Boolean
        Get
            Return m_SpecialAdditions
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_SpecialAdditions, value, "SpecialAdditions", True)
        End Set
    End Property

    ''' <summary>
    ''' The three wind and hail exclusions are independent flags. Nothing here stops all three from
    ''' being set, and none of them changes WindHailDeductible or WindHailLimitId.
    ''' </summary>
    Public Property WindHailExclusionA As Boolean
        Get
            Return m_WindHailExclusionA
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_WindHailExclusionA, value, "WindHailExclusionA", True)
        End Set
    End Property

    Public Property WindHailExclusionB As Boolean
        Get
            Return m_WindHailExclusionB
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_WindHailExclusionB, value, "WindHailExclusionB", True)
        End Set
    End Property

    Public Property WindHailExclusionC As Boolean
        Get
            Return m_WindHailExclusionC
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_WindHailExclusionC, value, "WindHailExclusionC", True)
        End Set
    End Property

    ''' <summary>
    ''' UnitOwnersSpecialCoverage is a flag only. Setting it creates no coverage entry in this
    ''' setter.
    ''' </summary>
    Public Property UnitOwnersSpecialCoverage As Boolean
        Get
            Return m_UnitOwnersSpecialCoverage
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_UnitOwnersSpecialCoverage, value, "UnitOwnersSpecialCoverage", True)
        End Set
    End Property

    ''' <summary>
    ''' DogExclusion and CorporalPunishment further down are separate flags. Setting one leaves the
    ''' other unchanged.
    ''' </summary>
    Public Property DogExclusion As Boolean
        Get
            Return m_DogExclusion
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_DogExclusion, value, "DogExclusion", True)
        End Set
    End Property

    Public Property CorporalPunishment As Boolean
        Get
            Return m_CorporalPunishment
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_CorporalPunishment, value, "CorporalPunishment", True)
        End Set
    End Property

    Public Property EarthquakeDeductibleId As Integer
        Get
            Return m_EarthquakeDeductibleId
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_EarthquakeDeductibleId, value, "EarthquakeDeductibleId", True)
        End Set
    End Property

    ''' <summary>
    ''' RepairCostEndorsement is independent of the ReplacementCost flags and the LossSettlementCov
    ''' strings. None of those setters changes it.
    ''' </summary>
    Public Property RepairCostEndorsement As Boolean
        Get
            Return m_RepairCostEndorsement
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_RepairCostEndorsement, value, "RepairCostEndorsement", True)
        End Set
    End Property

    ''' <summary>
    ''' The general eliminated and involved coverage strings sit beside the per-coverage A, B, C and
    ''' PersonalInjury variants below. Each setter touches only its own field, so setting the
    ''' general value leaves the per-coverage ones unchanged.
    ''' </summary>
    Public Property ConsentToRateEliminatedCoverage As String
        Get
            Return m_ConsentToRateEliminatedCoverage
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateEliminatedCoverage, value, "ConsentToRateEliminatedCoverage", True)
        End Set
    End Property

    ''' <summary>
    ''' The involved coverage string is tracked under its own literal, apart from the eliminated one
    ''' above. Setting the two to the same text records two separate changes.
    ''' </summary>
    Public Property ConsentToRateInvolvedCoverage As String
        Get
            Return m_ConsentToRateInvolvedCoverage
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateInvolvedCoverage, value, "ConsentToRateInvolvedCoverage", True)
        End Set
    End Property

    ''' <summary>
    ''' The per-coverage eliminated strings on this property and the next three are each recorded
    ''' under their own literal. A change to the A variant is therefore recorded apart from the B, C
    ''' and PersonalInjury variants.
    ''' </summary>
    Public Property ConsentToRateForEliminatedCoverageA As String
        Get
            Return m_ConsentToRateForEliminatedCoverageA
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForEliminatedCoverageA, value, "ConsentToRateForEliminatedCoverageA", True)
        End Set
    End Property

    Public Property ConsentToRateForEliminatedCoverageB As String
        Get
            Return m_ConsentToRateForEliminatedCoverageB
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForEliminatedCoverageB, value, "ConsentToRateForEliminatedCoverageB", True)
        End Set
    End Property

    Public Property ConsentToRateForEliminatedCoverageC As String
        Get
            Return m_ConsentToRateForEliminatedCoverageC
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForEliminatedCoverageC, value, "ConsentToRateForEliminatedCoverageC", True)
        End Set
    End Property

    Public Property ConsentToRateForEliminatedCoveragePersonalInjury As String
        Get
            Return m_ConsentToRateForEliminatedCoveragePersonalInjury
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForEliminatedCoveragePersonalInjury, value, "ConsentToRateForEliminatedCoveragePersonalInjury", True)
        End Set
    End Property

    ''' <summary>
    ''' The per-coverage involved strings mirror the eliminated ones above. Each writes its own
    ''' field, so the involved A value and the eliminated A value can hold different text.
    ''' </summary>
    Public Property ConsentToRateForInvolvedCoverageA As String
        Get
            Return m_ConsentToRateForInvolvedCoverageA
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForInvolvedCoverageA, value, "ConsentToRateForInvolvedCoverageA", True)
        End Set
    End Property

    Public Property ConsentToRateForInvolvedCoverageB As String
        Get
            Return m_ConsentToRateForInvolvedCoverageB
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForInvolvedCoverageB, value, "ConsentToRateForInvolvedCoverageB", True)
        End Set
    End Property

    Public Property ConsentToRateForInvolvedCoverageC As String
        Get
            Return m_ConsentToRateForInvolvedCoverageC
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForInvolvedCoverageC, value, "ConsentToRateForInvolvedCoverageC", True)
        End Set
    End Property

    Public Property ConsentToRateForInvolvedCoveragePersonalInjury As String
        Get
            Return m_ConsentToRateForInvolvedCoveragePersonalInjury
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateForInvolvedCoveragePersonalInjury, value, "ConsentToRateForInvolvedCoveragePersonalInjury", True)
        End Set
    End Property

    ''' <summary>
    ''' Each individual risk filing explanation and its matching premium below are separate
    ''' properties. Setting a premium neither requires nor changes the explanation for the same
    ''' coverage, and the reverse also holds.
    ''' </summary>
    Public Property IndividualRiskFilingPersonalInjuryExplanation As String
        Get
            Return m_IndividualRiskFilingPersonalInjuryExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IndividualRiskFilingPersonalInjuryExplanation, value, "IndividualRiskFilingPersonalInjuryExplanation", True)
        End Set
    End Property

    ''' <summary>
    ''' The A explanation is recorded under "IndividualRiskFilingAExplanantion", spelled as the
    ''' property is, while B and C use "Explanation". Code that matches these names by a common
    ''' pattern has to allow for that difference.
    ''' </summary>
    Public Property IndividualRiskFilingAExplanantion As String
        Get
            Return m_IndividualRiskFilingAExplanantion
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IndividualRiskFilingAExplanantion, value, "IndividualRiskFilingAExplanantion", True)
        End Set
    End Property

    ''' <summary>
    ''' MineSubsidenceClassCode is held as text, so a code with leading zeros such as "007" keeps
    ''' them. An Integer field would drop them.
    ''' </summary>
    Public Property MineSubsidenceClassCode As String
        Get
            Return m_MineSubsidenceClassCode
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_MineSubsidenceClassCode, value, "MineSubsidenceClassCode", True)
        End Set
    End Property

    Public Property IndividualRiskFilingBExplanation As String
        Get
            Return m_IndividualRiskFilingBExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IndividualRiskFilingBExplanation, value, "IndividualRiskFilingBExplanation", True)
        End Set
    End Property

    Public Property IndividualRiskFilingCExplanation As String
        Get
            Return m_IndividualRiskFilingCExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IndividualRiskFilingCExplanation, value, "IndividualRiskFilingCExplanation", True)
        End Set
    End Property

    ''' <summary>
    ''' The wind and hail filing explanations on this property and the next two are separate from
    ''' the A, B and C explanations above. Filling one leaves its same-letter counterpart unchanged.
    ''' </summary>
    Public Property IndividualRiskFilingWindHailAExplanation As String
        Get
            Return m_IndividualRiskFilingWindHailAExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IndividualRiskFilingWindHailAExplanation, value, "IndividualRiskFilingWindHailAExplanation", True)
        End Set
    End Property

    Public Property IndividualRiskFilingWindHailBExplanation As String
        Get
            Return m_IndividualRiskFilingWindHailBExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IndividualRiskFilingWindHailBExplanation, value, "IndividualRiskFilingWindHailBExplanation", True)
        End Set
    End Property

    Public Property IndividualRiskFilingWindHailCExplanation As String
        Get
            Return m_IndividualRiskFilingWindHailCExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_IndividualRiskFilingWindHailCExplanation, value, "IndividualRiskFilingWindHailCExplanation", True)
        End Set
    End Property

    ''' <summary>
    ''' Individual risk filing premiums are Decimal and start at the Decimal default of 0 unless set
    ''' elsewhere. A 0 here cannot be told apart from a premium that was never entered.
    ''' </summary>
    Public Property IndividualRiskFilingPersonalInjuryPremium As Decimal
        Get
            Return m_IndividualRiskFilingPersonalInjuryPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskFilingPersonalInjuryPremium, value, "IndividualRiskFilingPersonalInjuryPremium", True)
        End Set
    End Property

    ''' <summary>
    ''' Each wind and hail premium on this property and the next two is stored apart from the
    ''' matching A, B or C premium further down. Setting IndividualRiskFilingWindHailAPremium to
    ''' 50.00 leaves IndividualRiskFilingAPremium as it was.
    ''' </summary>
    Public Property IndividualRiskFilingWindHailAPremium As Decimal
        Get
            Return m_IndividualRiskFilingWindHailAPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskFilingWindHailAPremium, value, "IndividualRiskFilingWindHailAPremium", True)
        End Set
    End Property

    Public Property IndividualRiskFilingWindHailBPremium As Decimal
        Get
            Return m_IndividualRiskFilingWindHailBPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskFilingWindHailBPremium, value, "IndividualRiskFilingWindHailBPremium", True)
        End Set
    End Property

    Public Property IndividualRiskFilingWindHailCPremium As Decimal
        Get
            Return m_IndividualRiskFilingWindHailCPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskFilingWindHailCPremium, value, "IndividualRiskFilingWindHailCPremium", True)
        End Set
    End Property

    ''' <summary>
    ''' No total of the A, B and C filing premiums is kept or updated here. Setting A to 100.00 and
    ''' B to 40.00 stores two values and no sum.
    ''' </summary>
    Public Property IndividualRiskFilingAPremium As Decimal
        Get
            Return m_IndividualRiskFilingAPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskFilingAPremium, value, "IndividualRiskFilingAPremium", True)
        End Set
    End Property

    Public Property IndividualRiskFilingBPremium As Decimal
        Get
            Return m_IndividualRiskFilingBPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskFilingBPremium, value, "IndividualRiskFilingBPremium", True)
        End Set
    End Property

    ''' <summary>
    ''' Like the other premium setters, this one passes a negative amount such as -25.00 on
    ''' unchanged. This code checks no sign.
    ''' </summary>
    Public Property IndividualRiskFilingCPremium As Decimal
        Get
            Return m_IndividualRiskFilingCPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskFilingCPremium, value, "IndividualRiskFilingCPremium", True)
        End Set
    End Property

    ''' <summary>
    ''' The consent-to-rate explanations and premiums follow the same rule. Text and amount are
    ''' stored and tracked separately, and no link between them is enforced here.
    ''' </summary>
    Public Property ConsentToRatePersonalInjuryExplanation As String
        Get
            Return m_ConsentToRatePersonalInjuryExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRatePersonalInjuryExplanation, value, "ConsentToRatePersonalInjuryExplanation", True)
        End Set
    End Property

    ''' <summary>
    ''' The consent-to-rate explanations on this property and the next two take text of any length,
    ''' including Nothing. No length limit is applied in these setters.
    ''' </summary>
    Public Property ConsentToRateAExplanation As String
        Get
            Return m_ConsentToRateAExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateAExplanation, value, "ConsentToRateAExplanation", True)
        End Set
    End Property

    Public Property ConsentToRateBExplanation As String
        Get
            Return m_ConsentToRateBExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateBExplanation, value, "ConsentToRateBExplanation", True)
        End Set
    End Property

    Public Property ConsentToRateCExplanation As String
        Get
            Return m_ConsentToRateCExplanation
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_ConsentToRateCExplanation, value, "ConsentToRateCExplanation", True)
        End Set
    End Property

    ''' <summary>
    ''' Each consent-to-rate premium is tracked under its own coverage name, so a change to the A
    ''' premium is recorded apart from the B and PersonalInjury premiums.
    ''' </summary>
    Public Property ConsentToRateAPremium As Decimal
        Get
            Return m_ConsentToRateAPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_ConsentToRateAPremium, value, "ConsentToRateAPremium", True)
        End Set
    End Property

    ''' <summary>
    ''' The PersonalInjury premium is declared between A and B. That order has no effect on storage
    ''' or tracking, since each property names its own field and literal.
    ''' </summary>
    Public Property ConsentToRatePersonalInjuryPremium As Decimal
        Get
            Return m_ConsentToRatePersonalInjuryPremium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_ConsentToRatePersonalInjuryPremium, value, "ConsentToRatePersonalInjuryPremium", True)
        End Set
    End Property

    Public Property ConsentToRateBPremium As Decimal
        Get
            Return m_ConsentToRateBPremium
        End Get
        Set(value As Decimal)
            ' Like the other Decimal setters, this one keeps the given scale. A premium set to
            ' 75.500 reads back as 75.500, and any rounding to cents has to be done by the caller.
            SetFieldValue(Of Decimal)(m_ConsentToRateBPremium, value, "ConsentToRateBPremium", True)
        End Set
    End Property


#End Region

End Class
End Namespace
