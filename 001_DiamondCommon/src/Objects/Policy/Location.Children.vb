' Location exposes its nested policy data through a registry of child entries, each pairing a
' string name with a getter and a setter lambda over a Location. The Children property builds that
' registry on first read. It hands the new registry the base class's Children, then adds one entry
' for each single child object or InsCollection the location holds. The result is cached in
' m_Children, so the Add calls run only once per instance and every later read on the same
' Location returns that same registry object.
Imports Diamond.Common.Objects.Policy
Imports Xml = System.Xml
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.ReplacementCost
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.Policy
	Partial Public Class Location
    Inherits InsPolicyEntity
    Implements IPDetObjWithModifiers
    Implements IPDetObjWithDisplayableQualities
    Implements IPDetObjWithPackageUnitNum
    Implements IPDetObjWithCoverages
    Implements IPDetObjWithTerritory2Num
    Implements IPDetObjWithProtectionClass
    Implements IPDetObjWithFireInfo
    Implements IObjWithLinkNumber
    Implements IPDetObjWithAddedDeletedImageNum
    Implements ICoverageDefaultPlanRiskWithCoverages


    ''' <summary>
    ''' Overrides the base Children, so code that reaches a Location through InsPolicyEntity gets
    ''' the registry built here, with its location-specific entries, rather than the base one.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
      Get
        ' This Nothing check is the only thing that stops a rebuild: once m_Children is set, the
        ' whole block of registrations is skipped. If m_Children were reset to Nothing, the next
        ' read would build a fresh registry.
        If m_Children Is Nothing Then
          ' MyBase.Children is read here and passed to the constructor, so the base class's
          ' registry exists before any location entries are added. The Of Location type argument
          ' is what lets each lambda below take x as a Location, and y as the entry's type,
          ' without casts.
          m_Children = New Children(Of Location)(MyBase.Children)
          ' Each Add gives a name, states the child's type as the generic argument, and supplies a
          ' getter and a setter. Both lambdas work on their parameter x rather than on Me, so an
          ' entry reads or writes whichever Location is passed to it, not only the one that built
          ' the registry.
          m_Children.Add(Of ClassificationCode)("ClassificationCode", Function(x) x.ClassificationCode, Sub(x, y) x.ClassificationCode = y)
          ' Collections are registered under their InsCollection type. The setter assigns the
          ' whole collection to the property rather than adding items to the existing one.
          m_Children.Add(Of InsCollection(Of Modifier))("Modifiers", Function(x) x.Modifiers, Sub(x, y) x.Modifiers = y)
          ' In every entry in this block, the string name is exactly the name of the property its
          ' lambdas read and write. This holds even where the element type's name differs, as with
          ' ReplacementCostEstimate below.
          m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
          m_Children.Add(Of InsCollection(Of OptionalLiability))("OptionalLiabilities", Function(x) x.OptionalLiabilities, Sub(x, y) x.OptionalLiabilities = y)
          m_Children.Add(Of InsCollection(Of OptionalProperty))("OptionalProperties", Function(x) x.OptionalProperties, Sub(x, y) x.OptionalProperties = y)
          m_Children.Add(Of InsCollection(Of SectionCoverage))("SectionCoverages", Function(x) x.SectionCoverages, Sub(x, y) x.SectionCoverages = y)
          m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
          m_Children.Add(Of InsCollection(Of HomeBasedBusiness))("HomeBasedBusinesses", Function(x) x.HomeBasedBusinesses, Sub(x, y) x.HomeBasedBusinesses = y)
          m_Children.Add(Of InsCollection(Of Exclusion))("Exclusions", Function(x) x.Exclusions, Sub(x, y) x.Exclusions = y)
          m_Children.Add(Of InsCollection(Of InlandMarine))("InlandMarines", Function(x) x.InlandMarines, Sub(x, y) x.InlandMarines = y)
          m_Children.Add(Of InsCollection(Of PropertyInspection))("PropertyInspections", Function(x) x.PropertyInspections, Sub(x, y) x.PropertyInspections = y)
          m_Children.Add(Of InsCollection(Of ResidentName))("ResidentNames", Function(x) x.ResidentNames, Sub(x, y) x.ResidentNames = y)
          ' A single object such as this PersonalLiabilityName is registered under its own type,
          ' so its getter returns one object and its setter replaces it.
          m_Children.Add(Of PersonalLiabilityName)("LocationPersonalLiabilityName", Function(x) x.LocationPersonalLiabilityName, Sub(x, y) x.LocationPersonalLiabilityName = y)
          ' IncidentalDwellings has the same registered type, InsCollection(Of Coverage), as
          ' Coverages. Only the string name tells these two entries apart.
          m_Children.Add(Of InsCollection(Of Coverage))("IncidentalDwellings", Function(x) x.IncidentalDwellings, Sub(x, y) x.IncidentalDwellings = y)
          m_Children.Add(Of InsCollection(Of RvWatercraft))("RvWatercrafts", Function(x) x.RvWatercrafts, Sub(x, y) x.RvWatercrafts = y)
          m_Children.Add(Of InsCollection(Of IncomeLoss))("IncomeLosses", Function(x) x.IncomeLosses, Sub(x, y) x.IncomeLosses = y)
          m_Children.Add(Of InsCollection(Of BarnBuilding))("BarnsBuildings", Function(x) x.BarnsBuildings, Sub(x, y) x.BarnsBuildings = y)
          m_Children.Add(Of InsCollection(Of OtherStructures))("OtherStructures", Function(x) x.OtherStructures, Sub(x, y) x.OtherStructures = y)
          m_Children.Add(Of InsCollection(Of LocationWindstormCoverage))("LocationWindstormCoverages", Function(x) x.LocationWindstormCoverages, Sub(x, y) x.LocationWindstormCoverages = y)
          m_Children.Add(Of InsCollection(Of PersonalProperty))("PersonalProperties", Function(x) x.PersonalProperties, Sub(x, y) x.PersonalProperties = y)
          m_Children.Add(Of InsCollection(Of PolicyUnderwriting))("PolicyUnderwritings", Function(x) x.PolicyUnderwritings, Sub(x, y) x.PolicyUnderwritings = y)
          m_Children.Add(Of InsCollection(Of InlandMarineCoverage))("InlandMarineCoverages", Function(x) x.InlandMarineCoverages, Sub(x, y) x.InlandMarineCoverages = y)
          ' Updates is registered as one object rather than as a collection.
          m_Children.Add(Of Updates)("Updates", Function(x) x.Updates, Sub(x, y) x.Updates = y)
          m_Children.Add(Of CondoRentalSupplement)("CondoRentalSupplement", Function(x) x.CondoRentalSupplement, Sub(x, y) x.CondoRentalSupplement = y)
          ' DwellingIncludedProperty is registered as one Coverage, while Coverages and
          ' IncidentalDwellings hold collections of that same element type.
          m_Children.Add(Of Coverage)("DwellingIncludedProperty", Function(x) x.DwellingIncludedProperty, Sub(x, y) x.DwellingIncludedProperty = y)
          m_Children.Add(Of MobileHomePark)("MobileHomeParkData", Function(x) x.MobileHomeParkData, Sub(x, y) x.MobileHomeParkData = y)
          m_Children.Add(Of LocationPoliceFireDistrictDetail)("LocationPoliceFireDistrictDetail", Function(x) x.LocationPoliceFireDistrictDetail, Sub(x, y) x.LocationPoliceFireDistrictDetail = y)
          m_Children.Add(Of HurricaneMitigation)("HurricaneMitigation", Function(x) x.HurricaneMitigation, Sub(x, y) x.HurricaneMitigation = y)
          ' ProtectiveDevices is registered with the single type ProtectiveDevice, not an
          ' InsCollection. Despite the plural name, its getter and setter handle one object.
          m_Children.Add(Of ProtectiveDevice)("ProtectiveDevices", Function(x) x.ProtectiveDevices, Sub(x, y) x.ProtectiveDevices = y)
          m_Children.Add(Of InsCollection(Of Classification))("Classifications", Function(x) x.Classifications, Sub(x, y) x.Classifications = y)
          m_Children.Add(Of InsCollection(Of InclusionExclusion))("InclusionsExclusions", Function(x) x.InclusionsExclusions, Sub(x, y) x.InclusionsExclusions = y)
          ' The name string is spelled exactly like the property it wraps, so renaming either one
          ' without the other breaks that match.
          m_Children.Add(Of InsCollection(Of PermittedIncidentalOccupancy))("PermittedIncindentalOccupancies", Function(x) x.PermittedIncindentalOccupancies, Sub(x, y) x.PermittedIncindentalOccupancies = y)
          m_Children.Add(Of InsCollection(Of PerilPremium))("PerilPremiums", Function(x) x.PerilPremiums, Sub(x, y) x.PerilPremiums = y)
          m_Children.Add(Of InsCollection(Of ScheduledItem))("ScheduledItems", Function(x) x.ScheduledItems, Sub(x, y) x.ScheduledItems = y)
          m_Children.Add(Of InsCollection(Of FarmStructure))("FarmStructures", Function(x) x.FarmStructures, Sub(x, y) x.FarmStructures = y)
          m_Children.Add(Of InsCollection(Of IncreasedSpecialLimit))("IncreasedSpecialLimits", Function(x) x.IncreasedSpecialLimits, Sub(x, y) x.IncreasedSpecialLimits = y)
          m_Children.Add(Of InsCollection(Of OtherStructureAdditional))("OtherStructuresAdditional", Function(x) x.OtherStructuresAdditional, Sub(x, y) x.OtherStructuresAdditional = y)
          m_Children.Add(Of InsCollection(Of OtherStructureSpecific))("OtherStructuresSpecific", Function(x) x.OtherStructuresSpecific, Sub(x, y) x.OtherStructuresSpecific = y)
          m_Children.Add(Of InsCollection(Of AdditionalDwelling))("AdditionalDwellings", Function(x) x.AdditionalDwellings, Sub(x, y) x.AdditionalDwellings = y)
          m_Children.Add(Of InsCollection(Of FarmersPersonalLiability))("FarmersPersonalLiabilities", Function(x) x.FarmersPersonalLiabilities, Sub(x, y) x.FarmersPersonalLiabilities = y)
          m_Children.Add(Of InsCollection(Of SecondaryLiability))("SecondaryLiabilities", Function(x) x.SecondaryLiabilities, Sub(x, y) x.SecondaryLiabilities = y)
          m_Children.Add(Of InsCollection(Of ResidentialBusiness))("ResidentialBusinesses", Function(x) x.ResidentialBusinesses, Sub(x, y) x.ResidentialBusinesses = y)
          m_Children.Add(Of InsCollection(Of OtherStructureRented))("OtherStructuresRented", Function(x) x.OtherStructuresRented, Sub(x, y) x.OtherStructuresRented = y)
          m_Children.Add(Of InsCollection(Of BuildingAdditions))("BuildingAdditions", Function(x) x.BuildingAdditions, Sub(x, y) x.BuildingAdditions = y)
          m_Children.Add(Of InsCollection(Of IncreasedPersonalProperty))("IncreasedPersonalProperties", Function(x) x.IncreasedPersonalProperties, Sub(x, y) x.IncreasedPersonalProperties = y)
          m_Children.Add(Of InsCollection(Of SafeDepositBox))("SafeDepositBoxes", Function(x) x.SafeDepositBoxes, Sub(x, y) x.SafeDepositBoxes = y)
          m_Children.Add(Of InsCollection(Of StudentPersonalEffect))("StudentPersonalEffects", Function(x) x.StudentPersonalEffects, Sub(x, y) x.StudentPersonalEffects = y)
          m_Children.Add(Of InsCollection(Of TheftCoverage))("TheftCoverages", Function(x) x.TheftCoverages, Sub(x, y) x.TheftCoverages = y)
          m_Children.Add(Of InsCollection(Of UnitOwnersOtherStructure))("UnitOwnersOtherStructures", Function(x) x.UnitOwnersOtherStructures, Sub(x, y) x.UnitOwnersOtherStructures = y)
          m_Children.Add(Of InsCollection(Of MineSubsidenceStructure))("MineSubsidenceStructures", Function(x) x.MineSubsidenceStructures, Sub(x, y) x.MineSubsidenceStructures = y)
          m_Children.Add(Of InsCollection(Of ExcessOilAndGas))("ExcessOilAndGases", Function(x) x.ExcessOilAndGases, Sub(x, y) x.ExcessOilAndGases = y)
          ' The registered type is LocationCostEstimate, but the entry is keyed by the property
          ' name ReplacementCostEstimate.
          m_Children.Add(Of LocationCostEstimate)("ReplacementCostEstimate", Function(x) x.ReplacementCostEstimate, Sub(x, y) x.ReplacementCostEstimate = y)
          m_Children.Add(Of InsCollection(Of AdditionalInsured))("AdditionalInsureds", Function(x) x.AdditionalInsureds, Sub(x, y) x.AdditionalInsureds = y)
          m_Children.Add(Of InsCollection(Of ScheduledCoverage))("ScheduledCoverages", Function(x) x.ScheduledCoverages, Sub(x, y) x.ScheduledCoverages = y)
          ' IncreasedLimitsSpecialLimits is registered as a single object. The next entry,
          ' OtherStructuresIncreasedLimits, is a collection.
          m_Children.Add(Of IncreasedLimitsSpecialLimits)("IncreasedLimitsSpecialLimits", Function(x) x.IncreasedLimitsSpecialLimits, Sub(x, y) x.IncreasedLimitsSpecialLimits = y)
          m_Children.Add(Of InsCollection(Of OtherStructuresIncreasedLimits))("OtherStructuresIncreasedLimits", Function(x) x.OtherStructuresIncreasedLimits, Sub(x, y) x.OtherStructuresIncreasedLimits = y)
          m_Children.Add(Of InsCollection(Of SpecificStructures))("SpecificStructures", Function(x) x.SpecificStructures, Sub(x, y) x.SpecificStructures = y)
          m_Children.Add(Of LandlordsFurnishings)("LandlordsFurnishings", Function(x) x.LandlordsFurnishings, Sub(x, y) x.LandlordsFurnishings = y)
          m_Children.Add(Of InsCollection(Of OtherInsuredLocation))("OtherInsuredLocations", Function(x) x.OtherInsuredLocations, Sub(x, y) x.OtherInsuredLocations = y)
          m_Children.Add(Of InsCollection(Of GLClassification))("GLClassifications", Function(x) x.GLClassifications, Sub(x, y) x.GLClassifications = y)
          ' ThirdPartyData is registered as one object, so a setter call replaces the location's
          ' whole third-party block at once.
          m_Children.Add(Of ThirdPartyData)("ThirdPartyData", Function(x) x.ThirdPartyData, Sub(x, y) x.ThirdPartyData = y)
          m_Children.Add(Of InsCollection(Of InsAcreage))("Acreages", Function(x) x.Acreages, Sub(x, y) x.Acreages = y)
          ' CanineInformation keeps the same text for its name and its property even though it
          ' holds a collection.
          m_Children.Add(Of InsCollection(Of CanineInformation))("CanineInformation", Function(x) x.CanineInformation, Sub(x, y) x.CanineInformation = y)
          m_Children.Add(Of InsCollection(Of Trust))("Trusts", Function(x) x.Trusts, Sub(x, y) x.Trusts = y)
          m_Children.Add(Of Elevation)("Elevation", Function(x) x.Elevation, Sub(x, y) x.Elevation = y)
          m_Children.Add(Of InsCollection(Of CommunityMapping))("CommunityMappings", Function(x) x.CommunityMappings, Sub(x, y) x.CommunityMappings = y)
          ' The three flood entries, garage, basement and enclosure, are separate single objects,
          ' each with its own name and accessors.
          m_Children.Add(Of FloodGarage)("FloodGarageInfo", Function(x) x.FloodGarageInfo, Sub(x, y) x.FloodGarageInfo = y)
          m_Children.Add(Of FloodBasement)("FloodBasementInfo", Function(x) x.FloodBasementInfo, Sub(x, y) x.FloodBasementInfo = y)
          m_Children.Add(Of FloodEnclosure)("FloodEnclosureInfo", Function(x) x.FloodEnclosureInfo, Sub(x, y) x.FloodEnclosureInfo = y)

        End If
        ' Returns the cached Children(Of Location) as the base Children type. The first read
        ' builds it; every later read on this instance returns that same object.
        Return m_Children
      End Get
    End Property
  End Class
End Namespace
