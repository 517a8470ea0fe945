' Holds part of the Location policy entity: scalar rating and property attributes, plus the child
' collections and the one child object that hang off a location. Each scalar property keeps its
' value in an m_ field and writes it through the inherited SetFieldValue, passing the property's
' name and True. Collection setters and the LocationPersonalLiabilityName setter pass False
' instead. Collection getters create an empty InsCollection on first read, so callers can add
' items without a null check. LinkTable and CoverageExposure attributes attach table, column and
' exposure metadata to several collections. Some members also satisfy interface contracts through
' Implements clauses.
Option Strict On
#Region " Imports "
Imports Diamond.Common.Objects.ThirdParty
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.CoverageReference
#End Region
Namespace Objects.Policy

    Partial Public Class Location
        Inherits InsPolicyEntity
        Implements Interfaces.IPDetObjWithModifiers
        Implements Interfaces.IPDetObjWithDisplayableQualities
        Implements Interfaces.IPDetObjWithPackageUnitNum
        Implements Interfaces.IPDetObjWithCoverages
        Implements Interfaces.IPDetObjWithTerritory2Num
        Implements Interfaces.IPDetObjWithProtectionClass
        Implements Interfaces.IPDetObjWithFireInfo
        Implements Interfaces.IObjWithLinkNumber
        Implements Interfaces.IPDetObjWithAddedDeletedImageNum
        Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages


#Region " Auto-Generated Section - Do Not Modify "

#Region " Declarations "

        ''' <summary>
        ''' Every scalar property in this region follows one pattern. The getter returns its m_
        ''' field and the setter passes that field, the new value, the property name as a hand-typed
        ''' string and True to SetFieldValue. If you rename a property, rename the string literal
        ''' too, or the two will no longer match.
        ''' </summary>
        Public Property NumberOfMonthsRented() As Integer
            Get
                Return m_NumberOfMonthsRented
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfMonthsRented, value, "NumberOfMonthsRented", True)
            End Set
        End Property

        ''' <summary>
        ''' The setter applies no range check, so a count such as -1 reaches SetFieldValue as -1.
        ''' Any validation of counts has to happen before this assignment.
        ''' </summary>
        Public Property DaycareNumberOfPersons() As Integer
            Get
                Return m_DaycareNumberOfPersons
            End Get
            Set(value As Integer)
                SetFieldValue(m_DaycareNumberOfPersons, value, "DaycareNumberOfPersons", True)
            End Set
        End Property

        ''' <summary>
        ''' String values pass through unchanged, including Nothing and surrounding spaces. Only
        ''' NameLinkIdentifier and ContinuationSequence trim on read.
        ''' </summary>
        Public Property DaycareDescription() As String
            Get
                Return m_DaycareDescription
            End Get
            Set(value As String)
                SetFieldValue(m_DaycareDescription, value, "DaycareDescription", True)
            End Set
        End Property

        Public Property DaycareOtherStructureDescription() As String
            Get
                Return m_DaycareOtherStructureDescription
            End Get
            Set(value As String)
                SetFieldValue(m_DaycareOtherStructureDescription, value, "DaycareOtherStructureDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Boolean flags such as ModularHome are stored as given. Setting one does not change any
        ''' related TypeId or description property.
        ''' </summary>
        Public Property ModularHome() As Boolean
            Get
                Return m_ModularHome
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ModularHome, value, "ModularHome", True)
            End Set
        End Property

        ''' <summary>
        ''' Properties ending in TypeId hold integer keys whose meanings are not defined in this
        ''' class. Any Integer is accepted, so no check is made here that an id refers to an
        ''' existing type.
        ''' </summary>
        Public Property NCIUATypeId() As Integer
            Get
                Return m_NCIUATypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NCIUATypeId, value, "NCIUATypeId", True)
            End Set
        End Property

        Public Property MasonryVeneerExclusion() As Boolean
            Get
                Return m_MasonryVeneerExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_MasonryVeneerExclusion, value, "MasonryVeneerExclusion", True)
            End Set
        End Property

        Public Property AccreditedBuilderTypeId() As Integer
            Get
                Return m_AccreditedBuilderTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_AccreditedBuilderTypeId, value, "AccreditedBuilderTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The wind-mitigation ids from WindResistiveTypeId through OpeningProtectionTypeId are
        ''' stored independently of each other. For example, ReinforcedRoofDeck set to True is kept
        ''' alongside whatever RoofDeckAttachmentTypeId holds, with no consistency check between
        ''' them.
        ''' </summary>
        Public Property WindResistiveTypeId() As Integer
            Get
                Return m_WindResistiveTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_WindResistiveTypeId, value, "WindResistiveTypeId", True)
            End Set
        End Property

        Public Property RoofShapeTypeId() As Integer
            Get
                Return m_RoofShapeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RoofShapeTypeId, value, "RoofShapeTypeId", True)
            End Set
        End Property

        Public Property RoofCoverTypeId() As Integer
            Get
                Return m_RoofCoverTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RoofCoverTypeId, value, "RoofCoverTypeId", True)
            End Set
        End Property

        Public Property RoofWallConnectionTypeId() As Integer
            Get
                Return m_RoofWallConnectionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RoofWallConnectionTypeId, value, "RoofWallConnectionTypeId", True)
            End Set
        End Property

        Public Property RoofDeckAttachmentTypeId() As Integer
            Get
                Return m_RoofDeckAttachmentTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RoofDeckAttachmentTypeId, value, "RoofDeckAttachmentTypeId", True)
            End Set
        End Property

        Public Property OpeningProtectionTypeId() As Integer
            Get
                Return m_OpeningProtectionTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OpeningProtectionTypeId, value, "OpeningProtectionTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' FloodZone is free text rather than an id. Its value is stored exactly as supplied,
        ''' without trimming or case changes.
        ''' </summary>
        Public Property FloodZone() As String
            Get
                Return m_FloodZone
            End Get
            Set(value As String)
                SetFieldValue(m_FloodZone, value, "FloodZone", True)
            End Set
        End Property

        Public Property ReinforcedRoofDeck() As Boolean
            Get
                Return m_ReinforcedRoofDeck
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ReinforcedRoofDeck, value, "ReinforcedRoofDeck", True)
            End Set
        End Property

        Public Property WindBorneDebrisRegion() As Boolean
            Get
                Return m_WindBorneDebrisRegion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_WindBorneDebrisRegion, value, "WindBorneDebrisRegion", True)
            End Set
        End Property

        Public Property SubscriptionToFireDept() As Boolean
            Get
                Return m_SubscriptionToFireDept
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SubscriptionToFireDept, value, "SubscriptionToFireDept", True)
            End Set
        End Property

        ''' <summary>
        ''' VacantUnoccupiedDays and IncreaseVacantPremiumTypeId are separate fields. A day count of
        ''' 0 does not clear the premium type id, and a large count does not set it.
        ''' </summary>
        Public Property VacantUnoccupiedDays() As Integer
            Get
                Return m_VacantUnoccupiedDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_VacantUnoccupiedDays, value, "VacantUnoccupiedDays", True)
            End Set
        End Property

        Public Property IncreaseVacantPremiumTypeId() As Integer
            Get
                Return m_IncreaseVacantPremiumTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_IncreaseVacantPremiumTypeId, value, "IncreaseVacantPremiumTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Each greenhouse limit is stored on its own, with no check that GreenhouseCombinedLimit
        ''' matches or covers the structure, glass and plants limits. A combined limit of 100000
        ''' with parts of 60000, 30000 and 20000 is accepted as entered.
        ''' </summary>
        Public Property GreenhouseCombinedLimit() As Decimal
            Get
                Return m_GreenhouseCombinedLimit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_GreenhouseCombinedLimit, value, "GreenhouseCombinedLimit", True)
            End Set
        End Property

        Public Property GreenhouseStructureLimit() As Decimal
            Get
                Return m_GreenhouseStructureLimit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_GreenhouseStructureLimit, value, "GreenhouseStructureLimit", True)
            End Set
        End Property

        Public Property GreenhouseGlassLimit() As Decimal
            Get
                Return m_GreenhouseGlassLimit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_GreenhouseGlassLimit, value, "GreenhouseGlassLimit", True)
            End Set
        End Property

        Public Property GreenhousePlantsLimit() As Decimal
            Get
                Return m_GreenhousePlantsLimit
            End Get
            Set(value As Decimal)
                SetFieldValue(m_GreenhousePlantsLimit, value, "GreenhousePlantsLimit", True)
            End Set
        End Property

        ''' <summary>
        ''' The glass area is a whole number, while its rate is a Decimal. No product is formed
        ''' here; a caller that multiplies 500 square feet by a rate of 2.5 gets 1250.
        ''' </summary>
        Public Property GreenhouseGlassSqFt() As Integer
            Get
                Return m_GreenhouseGlassSqFt
            End Get
            Set(value As Integer)
                SetFieldValue(m_GreenhouseGlassSqFt, value, "GreenhouseGlassSqFt", True)
            End Set
        End Property

        Public Property GreenhouseGlassRateSqFt() As Decimal
            Get
                Return m_GreenhouseGlassRateSqFt
            End Get
            Set(value As Decimal)
                SetFieldValue(m_GreenhouseGlassRateSqFt, value, "GreenhouseGlassRateSqFt", True)
            End Set
        End Property

        Public Property PrivateFireDepartment() As Boolean
            Get
                Return m_PrivateFireDepartment
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PrivateFireDepartment, value, "PrivateFireDepartment", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps base-10 amounts exact, so a premium such as 0.10 is stored without binary
        ''' rounding error.
        ''' </summary>
        Public Property IRFLossAssessmentEarthquakePremium() As Decimal
            Get
                Return m_IRFLossAssessmentEarthquakePremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_IRFLossAssessmentEarthquakePremium, value, "IRFLossAssessmentEarthquakePremium", True)
            End Set
        End Property

        ''' <summary>
        ''' The getter trims on read, so a field holding "  L1 " is returned as "L1". The setter
        ''' does not trim, so the field itself keeps the padding. Trim is called on the field
        ''' directly, which requires the field to hold a string rather than Nothing whenever this
        ''' property is read.
        ''' </summary>
        Public Property NameLinkIdentifier() As String
            Get
                Return m_NameLinkIdentifier.Trim()
            End Get
            Set(value As String)
                SetFieldValue(m_NameLinkIdentifier, value, "NameLinkIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' This getter trims the same way NameLinkIdentifier does. Comparisons made through the
        ''' property see the trimmed text, while the stored field and the value handed to
        ''' SetFieldValue keep any original spaces.
        ''' </summary>
        Public Property ContinuationSequence() As String
            Get
                Return m_ContinuationSequence.Trim()
            End Get
            Set(value As String)
                SetFieldValue(m_ContinuationSequence, value, "ContinuationSequence", True)
            End Set
        End Property

        ''' <summary>
        ''' DeductibleTypeId and DeductibleId further down are two independent integers. Setting one
        ''' does not update or validate the other.
        ''' </summary>
        Public Property DeductibleTypeId() As Integer
            Get
                Return m_DeductibleTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DeductibleTypeId, value, "DeductibleTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' BuildingNumber and NumberOfItems are plain integers with no uniqueness or range rule in
        ''' this class. Duplicate building numbers across locations are not detected here.
        ''' </summary>
        Public Property BuildingNumber() As Integer
            Get
                Return m_BuildingNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_BuildingNumber, value, "BuildingNumber", True)
            End Set
        End Property

        Public Property NumberOfItems() As Integer
            Get
                Return m_NumberOfItems
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfItems, value, "NumberOfItems", True)
            End Set
        End Property

        ''' <summary>
        ''' ValueUpAtRenewal, SuburbanRatingPlan and Retrofitted are simple flags. Nothing in these
        ''' setters reacts to them, so any behaviour tied to them lives in code that reads the
        ''' properties.
        ''' </summary>
        Public Property ValueUpAtRenewal() As Boolean
            Get
                Return m_ValueUpAtRenewal
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ValueUpAtRenewal, value, "ValueUpAtRenewal", True)
            End Set
        End Property

        Public Property SuburbanRatingPlan() As Boolean
            Get
                Return m_SuburbanRatingPlan
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SuburbanRatingPlan, value, "SuburbanRatingPlan", True)
            End Set
        End Property

        Public Property Retrofitted() As Boolean
            Get
                Return m_Retrofitted
            End Get
            Set(value As Boolean)
                SetFieldValue(m_Retrofitted, value, "Retrofitted", True)
            End Set
        End Property

        ''' <summary>
        ''' The cause-of-loss, deductible, coinsurance and valuation ids that follow are stored side
        ''' by side. No combination rule between them is enforced in these setters.
        ''' </summary>
        Public Property CauseOfLossTypeId() As Integer
            Get
                Return m_CauseOfLossTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CauseOfLossTypeId, value, "CauseOfLossTypeId", True)
            End Set
        End Property

        Public Property DeductibleId() As Integer
            Get
                Return m_DeductibleId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DeductibleId, value, "DeductibleId", True)
            End Set
        End Property

        Public Property CoinsuranceTypeId() As Integer
            Get
                Return m_CoinsuranceTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CoinsuranceTypeId, value, "CoinsuranceTypeId", True)
            End Set
        End Property

        Public Property ValuationMethodTypeId() As Integer
            Get
                Return m_ValuationMethodTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ValuationMethodTypeId, value, "ValuationMethodTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' SameAsHome and WithinCityLimits are stored as given. Setting SameAsHome does not copy
        ''' any address or other data into this location.
        ''' </summary>
        Public Property SameAsHome() As Boolean
            Get
                Return m_SameAsHome
            End Get
            Set(value As Boolean)
                SetFieldValue(m_SameAsHome, value, "SameAsHome", True)
            End Set
        End Property

        Public Property WithinCityLimits() As Boolean
            Get
                Return m_WithinCityLimits
            End Get
            Set(value As Boolean)
                SetFieldValue(m_WithinCityLimits, value, "WithinCityLimits", True)
            End Set
        End Property

        ''' <summary>
        ''' NumberOfSinkholesTenthMile is a Decimal, NumberOfSinkholes is an Integer and
        ''' SinkholeDistance is a String. Each is stored separately, and nothing here keeps the
        ''' three consistent with one another.
        ''' </summary>
        Public Property NumberOfSinkholesTenthMile() As Decimal
            Get
                Return m_NumberOfSinkholesTenthMile
            End Get
            Set(value As Decimal)
                SetFieldValue(m_NumberOfSinkholesTenthMile, value, "NumberOfSinkholesTenthMile", True)
            End Set
        End Property

        Public Property NumberOfSinkholes() As Integer
            Get
                Return m_NumberOfSinkholes
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfSinkholes, value, "NumberOfSinkholes", True)
            End Set
        End Property

        Public Property SinkholeDistance() As String
            Get
                Return m_SinkholeDistance
            End Get
            Set(value As String)
                SetFieldValue(m_SinkholeDistance, value, "SinkholeDistance", True)
            End Set
        End Property

        Public Property IsTaxLocation() As Boolean
            Get
                Return m_IsTaxLocation
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsTaxLocation, value, "IsTaxLocation", True)
            End Set
        End Property

        ''' <summary>
        ''' ProtectionClassSystemGeneratedId and PPCMatchTypeId hold ids only. The PreventPPCLookup
        ''' flag further down is likewise just stored, and none of these setters acts on it.
        ''' </summary>
        Public Property ProtectionClassSystemGeneratedId() As Integer
            Get
                Return m_ProtectionClassSystemGeneratedId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ProtectionClassSystemGeneratedId, value, "ProtectionClassSystemGeneratedId", True)
            End Set
        End Property

        Public Property PPCMatchTypeId() As Integer
            Get
                Return m_PPCMatchTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PPCMatchTypeId, value, "PPCMatchTypeId", True)
            End Set
        End Property

        Public Property LocationTypeId() As Integer
            Get
                Return m_LocationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LocationTypeId, value, "LocationTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' NumberOfPlates is a Byte, holding 0 to 255. Under Option Strict an Integer argument
        ''' needs an explicit CByte, and CByte(256) throws OverflowException before this setter
        ''' runs.
        ''' </summary>
        Public Property NumberOfPlates() As Byte
            Get
                Return m_NumberOfPlates
            End Get
            Set(value As Byte)
                SetFieldValue(m_NumberOfPlates, value, "NumberOfPlates", True)
            End Set
        End Property

        Public Property OperationTypeId() As Integer
            Get
                Return m_OperationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_OperationTypeId, value, "OperationTypeId", True)
            End Set
        End Property

        Public Property HasManualDiscount() As Boolean
            Get
                Return m_HasManualDiscount
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasManualDiscount, value, "HasManualDiscount", True)
            End Set
        End Property

        Public Property DescriptionOfPlates() As String
            Get
                Return m_DescriptionOfPlates
            End Get
            Set(value As String)
                SetFieldValue(m_DescriptionOfPlates, value, "DescriptionOfPlates", True)
            End Set
        End Property

        ''' <summary>
        ''' Short holds -32768 to 32767. An Integer source needs CShort under Option Strict, and a
        ''' value such as 40000 throws OverflowException at the conversion rather than inside the
        ''' setter.
        ''' </summary>
        Public Property RoofingMaterialTypeId() As Short
            Get
                Return m_RoofingMaterialTypeId
            End Get
            Set(value As Short)
                SetFieldValue(m_RoofingMaterialTypeId, value, "RoofingMaterialTypeId", True)
            End Set
        End Property

        Public Property RoofOtherDescription() As String
            Get
                Return m_RoofOtherDescription
            End Get
            Set(value As String)
                SetFieldValue(m_RoofOtherDescription, value, "RoofOtherDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' WildfireScoreOverride and WildfireScore are kept in separate fields. Neither setter
        ''' reads the other, and this class does not choose which of the two applies.
        ''' </summary>
        Public Property WildfireScoreOverride() As Short
            Get
                Return m_WildfireScoreOverride
            End Get
            Set(value As Short)
                SetFieldValue(m_WildfireScoreOverride, value, "WildfireScoreOverride", True)
            End Set
        End Property

        Public Property WildfireScore() As Short
            Get
                Return m_WildfireScore
            End Get
            Set(value As Short)
                SetFieldValue(m_WildfireScore, value, "WildfireScore", True)
            End Set
        End Property

        Public Property HailScore() As Short
            Get
                Return m_HailScore
            End Get
            Set(value As Short)
                SetFieldValue(m_HailScore, value, "HailScore", True)
            End Set
        End Property

        Public Property WaterSupplyTypeId() As Short
            Get
                Return m_WaterSupplyTypeId
            End Get
            Set(value As Short)
                SetFieldValue(m_WaterSupplyTypeId, value, "WaterSupplyTypeId", True)
            End Set
        End Property

        Public Property FarmedByTypeId() As Short
            Get
                Return m_FarmedByTypeId
            End Get
            Set(value As Short)
                SetFieldValue(m_FarmedByTypeId, value, "FarmedByTypeId", True)
            End Set
        End Property

        Public Property EarthquakeZone() As String
            Get
                Return m_EarthquakeZone
            End Get
            Set(value As String)
                SetFieldValue(m_EarthquakeZone, value, "EarthquakeZone", True)
            End Set
        End Property

        ''' <summary>
        ''' The geocoding result is stored as one raw string. It is not parsed here into separate
        ''' fields such as zones or scores.
        ''' </summary>
        Public Property GeoCodeReturnString() As String
            Get
                Return m_GeoCodeReturnString
            End Get
            Set(value As String)
                SetFieldValue(m_GeoCodeReturnString, value, "GeoCodeReturnString", True)
            End Set
        End Property

        Public Property HasStatisticalPlacementIndicator() As Boolean
            Get
                Return m_HasStatisticalPlacementIndicator
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasStatisticalPlacementIndicator, value, "HasStatisticalPlacementIndicator", True)
            End Set
        End Property

        Public Property NumberOfChimneysTypeId() As Integer
            Get
                Return m_NumberOfChimneysTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfChimneysTypeId, value, "NumberOfChimneysTypeId", True)
            End Set
        End Property

        Public Property PreventPPCLookup() As Boolean
            Get
                Return m_PreventPPCLookup
            End Get
            Set(value As Boolean)
                SetFieldValue(m_PreventPPCLookup, value, "PreventPPCLookup", True)
            End Set
        End Property

        Public Property ArchitecturalStyleTypeId() As Integer
            Get
                Return m_ArchitecturalStyleTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ArchitecturalStyleTypeId, value, "ArchitecturalStyleTypeId", True)
            End Set
        End Property

        Public Property ConstructionStyleTypeId() As Integer
            Get
                Return m_ConstructionStyleTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ConstructionStyleTypeId, value, "ConstructionStyleTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a property returned from the Intra system. It returns the 
        ''' Soils Slope Instability Score as calculated by the Intra system. 
        ''' </summary>        
        ''' <remarks></remarks>
        Public Property SIScore() As Integer
            Get
                Return m_SIScore
            End Get
            Set(value As Integer)
                SetFieldValue(m_SIScore, value, "SIScore", True)
            End Set
        End Property

        ''' <summary>
        ''' This is a property returned from the Intra system. It returns the 
        ''' Soils Coast Instability Score as calculated by the Intra system. 
        ''' </summary>        
        ''' <remarks></remarks>
        Public Property SCIScore() As Integer
            Get
                Return m_SCIScore
            End Get
            Set(value As Integer)
                SetFieldValue(m_SCIScore, value, "SCIScore", True)
            End Set
        End Property

        ''' <summary>
        ''' Guid is a value type, so this property cannot hold a null reference. Assigning Nothing
        ''' in Visual Basic stores Guid.Empty.
        ''' </summary>
        Public Property PackageSyncIdentifier() As Guid
            Get
                Return m_PackageSyncIdentifier
            End Get
            Set(value As Guid)
                SetFieldValue(m_PackageSyncIdentifier, value, "PackageSyncIdentifier", True)
            End Set
        End Property

        ''' <summary>
        ''' ManuallyRated, ManualPremium and Rate are independent. Setting ManualPremium to 250
        ''' leaves ManuallyRated unchanged, so callers must set the flag themselves if both are
        ''' meant to go together.
        ''' </summary>
        Public Property ManuallyRated() As Boolean
            Get
                Return m_ManuallyRated
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ManuallyRated, value, "ManuallyRated", True)
            End Set
        End Property

        Public Property ManualPremium() As Decimal
            Get
                Return m_ManualPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_ManualPremium, value, "ManualPremium", True)
            End Set
        End Property

        Public Property Rate As Decimal
            Get
                Return m_Rate
            End Get
            Set(value As Decimal)
                SetFieldValue(m_Rate, value, "Rate", True)
            End Set
        End Property

        Public Property CoverageBasisTypeId As Integer
            Get
                Return m_CoverageBasisTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_CoverageBasisTypeId, value, "CoverageBasisTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Through the Implements clause, code holding an ICoverageDefaultPlanRisk reference reads
        ''' and writes this same m_UnitFloorTypeId field through the same SetFieldValue call. The
        ''' flood score properties below work the same way.
        ''' </summary>
        Public Property UnitFloorTypeId() As Integer _
            Implements CoverageReference.ICoverageDefaultPlanRisk.UnitFloorTypeId
            Get
                Return m_UnitFloorTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_UnitFloorTypeId, value, "UnitFloorTypeId", True)
            End Set
        End Property

        Public Property InlandFloodScore() As Integer _
            Implements CoverageReference.ICoverageDefaultPlanRisk.InlandFloodScore
            Get
                Return m_InlandFloodScore
            End Get
            Set(value As Integer)
                SetFieldValue(m_InlandFloodScore, value, "InlandFloodScore", True)
            End Set
        End Property

        Public Property StormSurgeFloodScore() As Integer _
            Implements CoverageReference.ICoverageDefaultPlanRisk.StormSurgeFloodScore
            Get
                Return m_StormSurgeFloodScore
            End Get
            Set(value As Integer)
                SetFieldValue(m_StormSurgeFloodScore, value, "StormSurgeFloodScore", True)
            End Set
        End Property

#End Region

#Region " Sub-Collections "

        ''' <summary>
        ''' This overrides the base Name property with an asymmetric pair. Reads come straight from
        ''' m_Name, while writes are routed to the base class setter.
        ''' </summary>
        Public Overrides Property Name() As Name
            Get
                Return m_Name
            End Get
            Set(value As Name)


                ' The assignment goes to MyBase.Name rather than to m_Name or SetFieldValue.
                ' Whatever the base setter does on assignment therefore happens here as well.
                MyBase.Name = value
            End Set
        End Property

        ''' <summary>
        ''' The first array names four columns ending in modifier_num, and the second names extra
        ''' columns such as detailstatuscode_id and the added and modified dates. The other
        ''' LinkTable attributes in this file use the same two-array shape.
        ''' </summary>
        <LinkTable("LocationModifierLink", New String() {"policy_id", "policyimage_num", "location_num", "modifier_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Modifiers As InsCollection(Of Modifier) Implements Interfaces.IPDetObjWithModifiers.Modifiers
            Get
                ' On first read an empty collection is created and assigned directly, not through
                ' SetFieldValue. This getter therefore does not return Nothing: if the field is
                ' Nothing at read time, a new empty collection takes its place.
                If m_modifiers Is Nothing Then m_modifiers = New InsCollection(Of Modifier)()
                Return m_modifiers
            End Get
            Set(ByVal value As InsCollection(Of Modifier))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_modifiers, value, "Modifiers", False)
            End Set
        End Property

        ''' <summary>
        ''' One property satisfies the Coverages member of two interfaces, so both interfaces see
        ''' the same collection instance. It is tagged with the location exposure;
        ''' IncidentalDwellings also holds Coverage items but uses its own link table and exposure
        ''' id.
        ''' </summary>
        <LinkTable("LocationCoverageLink", New String() {"policy_id", "policyimage_num", "location_num", "coverage_num"},
            New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        <CoverageExposure(CoverageExposureID.location)>
        Public Property Coverages As InsCollection(Of Coverage) Implements CoverageReference.ICoverageDefaultPlanRisk.Coverages, Interfaces.ICoverageDefaultPlanRiskWithCoverages.Coverages
            Get
                ' Lazily creating the collection means that code reaching it through either
                ' interface can add coverages immediately, without first assigning a collection.
                If m_Coverages Is Nothing Then m_Coverages = New InsCollection(Of Coverage)()
                Return m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_Coverages, value, "Coverages", False)
            End Set
        End Property


        ''' <summary>
        ''' Unlike Modifiers or Coverages, OptionalLiabilities carries no LinkTable or
        ''' CoverageExposure attribute. It still follows the same lazy-create getter and False-flag
        ''' setter pattern.
        ''' </summary>
        Public Property OptionalLiabilities As InsCollection(Of OptionalLiability)
            Get
                If m_optionalLiabilities Is Nothing Then m_optionalLiabilities = New InsCollection(Of OptionalLiability)()
                Return m_optionalLiabilities
            End Get
            Set(ByVal value As InsCollection(Of OptionalLiability))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_optionalLiabilities, value, "OptionalLiabilities", False)
            End Set
        End Property


        Public Property OptionalProperties As InsCollection(Of OptionalProperty)
            Get
                If m_optionalProperties Is Nothing Then m_optionalProperties = New InsCollection(Of OptionalProperty)()
                Return m_optionalProperties
            End Get
            Set(ByVal value As InsCollection(Of OptionalProperty))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_optionalProperties, value, "OptionalProperties", False)
            End Set
        End Property


        ''' <summary>
        ''' SectionCoverages is the ICoverageDefaultPlanRisk member of the same name. Interface
        ''' callers therefore get this lazily created collection.
        ''' </summary>
        Public Property SectionCoverages As InsCollection(Of SectionCoverage) Implements CoverageReference.ICoverageDefaultPlanRisk.SectionCoverages
            Get
                If m_SectionCoverages Is Nothing Then m_SectionCoverages = New InsCollection(Of SectionCoverage)()
                Return m_SectionCoverages
            End Get
            Set(ByVal value As InsCollection(Of SectionCoverage))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_SectionCoverages, value, "SectionCoverages", False)
            End Set
        End Property

        ''' <summary>
        ''' Each AdditionalInterest link is keyed by policy, image, location and
        ''' additionalinterest_num, following the same column layout as the modifier and exclusion
        ''' links.
        ''' </summary>
        <LinkTable("LocationAdditionalInterestLink", New String() {"policy_id", "policyimage_num", "location_num", "additionalinterest_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property AdditionalInterests As InsCollection(Of AdditionalInterest)
            Get
                If m_AdditionalInterests Is Nothing Then m_AdditionalInterests = New InsCollection(Of AdditionalInterest)()
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As InsCollection(Of AdditionalInterest))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property


        ''' <summary>
        ''' HomeBasedBusinesses has no attributes. It is created empty on first read like the other
        ''' collections in this region.
        ''' </summary>
        Public Property HomeBasedBusinesses As InsCollection(Of HomeBasedBusiness)
            Get
                If m_HomeBasedBusinesses Is Nothing Then m_HomeBasedBusinesses = New InsCollection(Of HomeBasedBusiness)()
                Return m_HomeBasedBusinesses
            End Get
            Set(ByVal value As InsCollection(Of HomeBasedBusiness))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_HomeBasedBusinesses, value, "HomeBasedBusinesses", False)
            End Set
        End Property

        <LinkTable("LocationExclusionLink", New String() {"policy_id", "policyimage_num", "location_num", "exclusion_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property Exclusions As InsCollection(Of Exclusion)
            Get
                ' New InsCollection(Of Exclusion) without parentheses calls the same parameterless
                ' constructor as the other getters.
                If m_exclusions Is Nothing Then m_exclusions = New InsCollection(Of Exclusion)
                Return m_exclusions
            End Get
            Set(value As InsCollection(Of Exclusion))


                ' This setter passes False like the other collection setters, even though it lacks
                ' the marker comment they carry.
                SetFieldValue(m_exclusions, value, "Exclusions", False)
            End Set
        End Property

        ''' <summary>
        ''' InlandMarines is created on first read and set through SetFieldValue with False, the
        ''' same as the surrounding collections.
        ''' </summary>
        Public Property InlandMarines As InsCollection(Of InlandMarine)
            Get
                If m_inlandMarines Is Nothing Then m_inlandMarines = New InsCollection(Of InlandMarine)()
                Return m_inlandMarines
            End Get
            Set(ByVal value As InsCollection(Of InlandMarine))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_inlandMarines, value, "InlandMarines", False)
            End Set
        End Property

        ''' <summary>
        ''' PropertyInspections is the IPDetObjWithFireInfo member of that name. Callers using that
        ''' interface therefore share this same lazily created collection.
        ''' </summary>
        Public Property PropertyInspections As InsCollection(Of PropertyInspection) Implements Interfaces.IPDetObjWithFireInfo.PropertyInspections
            Get
                If m_propertyInspections Is Nothing Then m_propertyInspections = New InsCollection(Of PropertyInspection)()
                Return m_propertyInspections
            End Get
            Set(ByVal value As InsCollection(Of PropertyInspection))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_propertyInspections, value, "PropertyInspections", False)
            End Set
        End Property

        ''' <summary>
        ''' Here name_id appears among the extra columns, whereas LocationPersonalLiabilityName
        ''' below lists name_id among its key columns. Keep that difference in mind when editing
        ''' either attribute.
        ''' </summary>
        <LinkTable("LocationResidentNameLink", New String() {"policy_id", "policyimage_num", "location_num", "resident_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date", "name_id"})>
        Public Property ResidentNames As InsCollection(Of ResidentName)
            Get
                If m_residentNames Is Nothing Then m_residentNames = New InsCollection(Of ResidentName)()
                Return m_residentNames
            End Get
            Set(ByVal value As InsCollection(Of ResidentName))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_residentNames, value, "ResidentNames", False)
            End Set
        End Property

        ''' <summary>
        ''' This is a Named Insured Linked object once executioner weirdness is done. This is a
        ''' required when the form has DEF_RES and is also used to populate info when the PL DEF
        ''' is on the form. NOTE: For this object to be populated NamedInsLink is a requirement.
        ''' </summary>        
        <LinkTable("LocationPersonalLiabilityNameLink", New String() {"policy_id", "policyimage_num", "location_num",
                                                              "locationpersonalliability_num", "name_id"},
                    New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        Public Property LocationPersonalLiabilityName As PersonalLiabilityName
            Get
                ' This member is a single child object rather than a collection. A new
                ' PersonalLiabilityName is created on first read, so the getter does not return
                ' Nothing.
                If m_locationPersonalLiabilityName Is Nothing Then
                    m_locationPersonalLiabilityName = New PersonalLiabilityName
                    ' Change tracking is reset right after construction. As a result, an object
                    ' created only because the property was read starts with its change state
                    ' cleared rather than appearing freshly edited.
                    m_locationPersonalLiabilityName.ResetIsChanged()
                End If
                Return m_locationPersonalLiabilityName
            End Get
            Protected Friend Set(ByVal value As PersonalLiabilityName)
                ' The setter is Protected Friend, so only code in this assembly or in derived
                ' types can replace the object. Other callers edit the instance returned by the
                ' getter instead.
                SetFieldValue(m_locationPersonalLiabilityName, value, "LocationPersonalLiabilityName", False)
            End Set
        End Property

        ''' <summary>
        ''' IncidentalDwellings stores Coverage items separately from Coverages. It uses its own
        ''' link table and the locationIncidentalDwelling exposure id, so the same item type is kept
        ''' apart by attribute metadata.
        ''' </summary>
        <LinkTable("IncidentalDwellingCoverageLink", New String() {"policy_id", "policyimage_num", "location_num", "coverage_num"},
            New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
        <CoverageExposure(CoverageExposureID.locationIncidentalDwelling)>
        Public Property IncidentalDwellings As InsCollection(Of Coverage)
            Get
                If m_IncidentalDwellings Is Nothing Then m_IncidentalDwellings = New InsCollection(Of Coverage)()
                Return m_IncidentalDwellings
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_IncidentalDwellings, value, "IncidentalDwellings", False)
            End Set
        End Property


        ''' <summary>
        ''' RvWatercrafts carries no attributes and follows the shared lazy-create and False-flag
        ''' pattern.
        ''' </summary>
        Public Property RvWatercrafts As InsCollection(Of RvWatercraft)
            Get
                If m_rvWatercrafts Is Nothing Then m_rvWatercrafts = New InsCollection(Of RvWatercraft)()
                Return m_rvWatercrafts
            End Get
            Set(ByVal value As InsCollection(Of RvWatercraft))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_rvWatercrafts, value, "RvWatercrafts", False)
            End Set
        End Property

        ''' <summary>
        ''' This is a Lost of Income exposure from PL Coverage Outage (M731) form.
        ''' </summary>        
        <CoverageExposure(CoverageExposureID.lossOfIncome)>
        Public Property IncomeLosses As InsCollection(Of IncomeLoss)
            Get
                ' IncomeLosses is tagged with the lossOfIncome exposure and created empty on first
                ' read, like the other collections in this region.
                If m_IncomeLosses Is Nothing Then m_IncomeLosses = New InsCollection(Of IncomeLoss)()
                Return m_IncomeLosses
            End Get
            Set(ByVal value As InsCollection(Of IncomeLoss))
                ' DO NOT RESET IS CHANGED HERE (auto-save).
                SetFieldValue(m_IncomeLosses, value, "IncomeLosses", False)
            End Set
        End Property

#End Region

#End Region

    End Class
End Namespace
