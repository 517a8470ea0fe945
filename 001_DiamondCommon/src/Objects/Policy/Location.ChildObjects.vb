' Holds the child records and detail objects attached to a policy location, each behind a property
' with its own backing field. Most collection getters, and several single-object getters, create
' an empty instance on first read, so callers can add to them or read them without checking for
' Nothing. Every setter sends the new value to the inherited SetFieldValue, together with the
' property's own name and a Boolean flag. A group of single-object properties has no lazy creation
' and returns whatever was last assigned, which can be Nothing. LinkTable and CoverageExposure
' attributes on some properties carry column lists and exposure IDs as metadata alongside the
' value.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects.ReplacementCost
Imports Diamond.Common.Objects.ThirdParty

Namespace Objects.Policy
Partial Public Class Location
  Inherits InsPolicyEntity
  Implements Interfaces.IPDetObjWithModifiers
  Implements Interfaces.IPDetObjWithDisplayableQualities
  Implements Interfaces.IPDetObjWithPackageUnitNum
  Implements Interfaces.IPDetObjWithCoverages
  Implements Interfaces.IObjWithLinkNumber
  Implements Interfaces.IPDetObjWithTerritory2Num
  Implements Interfaces.IPDetObjWithProtectionClass
  Implements Interfaces.IPDetObjWithFireInfo
  Implements Interfaces.IPDetObjWithAddedDeletedImageNum
  Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages

  ''' <summary>
  ''' Stays Nothing until the property is first read or assigned. Code in this class that touches
  ''' the field directly must handle Nothing, but callers that go through the property never see it.
  ''' </summary>
  Private m_BarnsBuildings As InsCollection(Of BarnBuilding)
  Public Property BarnsBuildings() As InsCollection(Of BarnBuilding)
    Get
      ' The empty collection is assigned straight to the field, not through SetFieldValue, so
      ' creating it on read never goes through the setter. Every collection property in this class
      ' repeats this pattern.
      If m_BarnsBuildings Is Nothing Then m_BarnsBuildings = New InsCollection(Of BarnBuilding)
      Return m_BarnsBuildings
    End Get
    Set(ByVal value As InsCollection(Of BarnBuilding))
      ' SetFieldValue receives the backing field, the new value, the property name and False.
      ' Assigning Nothing is allowed, and the next read then replaces it with a fresh empty
      ' collection, so callers can never observe Nothing here.
      SetFieldValue(Of InsCollection(Of BarnBuilding))(m_BarnsBuildings, value, "BarnsBuildings", False)
    End Set
  End Property

  Private m_OtherStructures As InsCollection(Of OtherStructures)
  Public Property OtherStructures() As InsCollection(Of OtherStructures)
    Get
      If m_OtherStructures Is Nothing Then m_OtherStructures = New InsCollection(Of OtherStructures)
      Return m_OtherStructures
    End Get
    Set(ByVal value As InsCollection(Of OtherStructures))
      ' This setter works like BarnsBuildings: the property's own name and False. The element type
      ' carries the same name as the property.
      SetFieldValue(Of InsCollection(Of OtherStructures))(m_OtherStructures, value, "OtherStructures", False)
    End Set
  End Property

  '**defining multiple windstorm coverages for each location
  Private m_LocationWindstormCoverages As InsCollection(Of LocationWindstormCoverage)
  Public Property LocationWindstormCoverages() As InsCollection(Of LocationWindstormCoverage)
    Get
      ' Several windstorm coverage records can sit on one location. This collection starts empty
      ' on first read, like the others.
      If m_LocationWindstormCoverages Is Nothing Then m_LocationWindstormCoverages = New InsCollection(Of LocationWindstormCoverage)
      Return m_LocationWindstormCoverages
    End Get
    Set(ByVal value As InsCollection(Of LocationWindstormCoverage))
      SetFieldValue(Of InsCollection(Of LocationWindstormCoverage))(m_LocationWindstormCoverages, value, "LocationWindstormCoverages", False)
    End Set
  End Property

  Private m_Acreages As InsCollection(Of InsAcreage)
  ''' <summary>
  ''' Acreages is the only collection in this class declared Overridable. A derived class can
  ''' replace the getter and setter, and an override that skips this getter also loses its lazy
  ''' creation.
  ''' </summary>
  Public Overridable Property Acreages() As InsCollection(Of InsAcreage)
    Get
      If m_Acreages Is Nothing Then m_Acreages = New InsCollection(Of InsAcreage)
      Return m_Acreages
    End Get
    Set(ByVal value As InsCollection(Of InsAcreage))
      SetFieldValue(Of InsCollection(Of InsAcreage))(m_Acreages, value, "Acreages", False)
    End Set
  End Property

  Private m_PersonalProperties As InsCollection(Of PersonalProperty)
  Public Property PersonalProperties() As InsCollection(Of PersonalProperty)
    Get
      If m_PersonalProperties Is Nothing Then m_PersonalProperties = New InsCollection(Of PersonalProperty)
      Return m_PersonalProperties
    End Get
    Set(ByVal value As InsCollection(Of PersonalProperty))
      SetFieldValue(Of InsCollection(Of PersonalProperty))(m_PersonalProperties, value, "PersonalProperties", False)
    End Set
  End Property

  Private m_PolicyUnderwritings As InsCollection(Of PolicyUnderwriting)
  ''' <summary>
  ''' The first array holds the key columns of a row that links this location to a policy
  ''' underwriting record: policy id, image number, location number and the child's own number. The
  ''' second array lists the status and date columns stored alongside. The other LinkTable
  ''' properties below use the same two-array layout.
  ''' </summary>
  <LinkTable("LocationPolicyUnderwritingLink", New String() {"policy_id", "policyimage_num", "location_num", "policyunderwriting_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
  Public Property PolicyUnderwritings() As InsCollection(Of PolicyUnderwriting)
    Get
      If m_PolicyUnderwritings Is Nothing Then m_PolicyUnderwritings = New InsCollection(Of PolicyUnderwriting)
      Return m_PolicyUnderwritings
    End Get
    Set(ByVal value As InsCollection(Of PolicyUnderwriting))
      SetFieldValue(Of InsCollection(Of PolicyUnderwriting))(m_PolicyUnderwritings, value, "PolicyUnderwritings", False)
    End Set
  End Property

  Private m_InlandMarineCoverages As InsCollection(Of InlandMarineCoverage)
  ''' <summary>
  ''' Tags this collection with the imExhibits coverage exposure ID. Classifications further down is
  ''' tagged the same way with the Classification ID.
  ''' </summary>
  <CoverageExposure(New CoverageExposureID() {CoverageExposureID.imExhibits})>
  Public Property InlandMarineCoverages() As InsCollection(Of InlandMarineCoverage)
    Get
      If m_InlandMarineCoverages Is Nothing Then m_InlandMarineCoverages = New InsCollection(Of InlandMarineCoverage)
      Return m_InlandMarineCoverages
    End Get
    Set(ByVal value As InsCollection(Of InlandMarineCoverage))
      SetFieldValue(Of InsCollection(Of InlandMarineCoverage))(m_InlandMarineCoverages, value, "InlandMarineCoverages", False)
    End Set
  End Property

  ''' <summary>
  ''' There is no lazy creation here, so this returns Nothing until a value is assigned. The setter
  ''' passes True as the last argument, where the collection setters pass False. AddedImageNum,
  ''' DeletedImageNum, Elevation, CommunityMappings and the three flood properties also pass True.
  ''' </summary>
  Public Property Updates() As Updates
    Get
      Return m_updates
    End Get
    Set(ByVal value As Updates)
      SetFieldValue(Of Updates)(m_updates, value, "Updates", True)
    End Set
  End Property

  ''' <summary>
  ''' Returns the field as it stands. DwellingIncludedProperty, MobileHomeParkData,
  ''' ReplacementCostEstimate, IncreasedLimitsSpecialLimits, LandlordsFurnishings and
  ''' ClassificationCode behave the same way. Callers must check all of them for Nothing before use.
  ''' </summary>
  Public Property CondoRentalSupplement() As CondoRentalSupplement
    Get
      Return m_CondoRentalSupplement
    End Get
    Set(ByVal value As CondoRentalSupplement)
      SetFieldValue(Of CondoRentalSupplement)(m_CondoRentalSupplement, value, "CondoRentalSupplement", False)
    End Set
  End Property

  ''' <summary>
  ''' This property is typed as a plain Coverage, not a collection, so it holds at most one coverage
  ''' for this location.
  ''' </summary>
  Public Property DwellingIncludedProperty() As Coverage
    Get
      Return m_DwellingIncludedProperty
    End Get
    Set(ByVal value As Coverage)
      SetFieldValue(Of Coverage)(m_DwellingIncludedProperty, value, "DwellingIncludedProperty", False)
    End Set
  End Property

  Public Property MobileHomeParkData() As MobileHomePark
    Get
      Return m_MobileHomePark
    End Get
    Set(ByVal value As MobileHomePark)
      ' The name passed is the property name MobileHomeParkData, not the field name
      ' m_MobileHomePark. Each setter in this class passes its property's name, so renaming a
      ' property means updating this string to match.
      SetFieldValue(Of MobileHomePark)(m_MobileHomePark, value, "MobileHomeParkData", False)
    End Set
  End Property

  Public Property LocationPoliceFireDistrictDetail() As LocationPoliceFireDistrictDetail
    Get
      ' Created on first read like the collections. Unlike HurricaneMitigation and the other
      ' detail objects below, the new instance does not get a ResetIsChanged call.
      If m_LocationPoliceFireDistrictDetail Is Nothing Then m_LocationPoliceFireDistrictDetail = New LocationPoliceFireDistrictDetail
      Return m_LocationPoliceFireDistrictDetail
    End Get
    Set(ByVal value As LocationPoliceFireDistrictDetail)
      SetFieldValue(Of LocationPoliceFireDistrictDetail)(m_LocationPoliceFireDistrictDetail, value, "LocationPoliceFireDistrictDetail", False)
    End Set
  End Property

  Public Property HurricaneMitigation() As HurricaneMitigation
    Get
      ' The new instance has ResetIsChanged called on it before it is returned. The default object
      ' produced just by reading therefore starts with its own changed state reset. It is still
      ' stored directly, not through SetFieldValue.
      If m_HurricaneMitigation Is Nothing Then
        m_HurricaneMitigation = New HurricaneMitigation()
        m_HurricaneMitigation.ResetIsChanged()
      End If

      Return m_HurricaneMitigation
    End Get
    Set(ByVal value As HurricaneMitigation)
      ' Assigning Nothing clears the field, and the next read builds and resets a new default
      ' instance.
      SetFieldValue(Of HurricaneMitigation)(m_HurricaneMitigation, value, "HurricaneMitigation", False)
    End Set
  End Property

  Public Property ProtectiveDevices() As ProtectiveDevice
    Get
      ' Follows the same create-then-reset steps as HurricaneMitigation. The singular type name
      ' ProtectiveDevice sits behind the plural property name.
      If m_ProtectiveDevices Is Nothing Then
        m_ProtectiveDevices = New ProtectiveDevice()
        m_ProtectiveDevices.ResetIsChanged()
      End If

      Return m_ProtectiveDevices
    End Get
    Set(ByVal value As ProtectiveDevice)
      SetFieldValue(Of ProtectiveDevice)(m_ProtectiveDevices, value, "ProtectiveDevices", False)
    End Set
  End Property

  Private m_Classifications As InsCollection(Of Classification)
  ''' <summary>
  ''' This collection carries both a link table and an exposure ID. Its key columns end with
  ''' classification_num as the child's number.
  ''' </summary>
  <LinkTable("LocationClassificationLink", New String() {"policy_id", "policyimage_num", "location_num", "classification_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
  <CoverageExposure(New CoverageExposureID() {CoverageExposureID.Classification})>
  Public Property Classifications() As InsCollection(Of Classification)
    Get
      If m_Classifications Is Nothing Then m_Classifications = New InsCollection(Of Classification)
      Return m_Classifications
    End Get
    Set(ByVal value As InsCollection(Of Classification))
      SetFieldValue(Of InsCollection(Of Classification))(m_Classifications, value, "Classifications", False)
    End Set
  End Property

  Private m_InclusionsExclusions As InsCollection(Of InclusionExclusion)
  ''' <summary>
  ''' The key array lists inclusionexclusion_num before location_num. In the other LinkTable
  ''' attributes in this class, location_num comes before the child's number.
  ''' </summary>
  <LinkTable("LocationInclusionExclusionLink", New String() {"policy_id", "policyimage_num", "inclusionexclusion_num", "location_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
  Public Property InclusionsExclusions() As InsCollection(Of InclusionExclusion)
    Get
      If m_InclusionsExclusions Is Nothing Then m_InclusionsExclusions = New InsCollection(Of InclusionExclusion)
      Return m_InclusionsExclusions
    End Get
    Set(ByVal value As InsCollection(Of InclusionExclusion))
      SetFieldValue(Of InsCollection(Of InclusionExclusion))(m_InclusionsExclusions, value, "InclusionsExclusions", False)
    End Set
  End Property

  Private m_permittedincidentaloccupancies As InsCollection(Of PermittedIncidentalOccupancy)
  ''' <summary>
  ''' The property is spelled PermittedIncindentalOccupancies, while the field and element type use
  ''' Incidental. The setter passes the property's spelling as the name.
  ''' </summary>
  Public Property PermittedIncindentalOccupancies() As InsCollection(Of PermittedIncidentalOccupancy)
    Get
      If m_permittedincidentaloccupancies Is Nothing Then m_permittedincidentaloccupancies = New InsCollection(Of PermittedIncidentalOccupancy)
      Return m_permittedincidentaloccupancies
    End Get
    Set(ByVal value As InsCollection(Of PermittedIncidentalOccupancy))
      SetFieldValue(Of InsCollection(Of PermittedIncidentalOccupancy))(m_permittedincidentaloccupancies, value, "PermittedIncindentalOccupancies", False)
    End Set
  End Property

  Private m_perilpremiums As InsCollection(Of PerilPremium)
  Public Property PerilPremiums() As InsCollection(Of PerilPremium)
    Get
      ' The field name is all lowercase, unlike most fields here. The property name passed to
      ' SetFieldValue is PerilPremiums.
      If m_perilpremiums Is Nothing Then m_perilpremiums = New InsCollection(Of PerilPremium)
      Return m_perilpremiums
    End Get
    Set(ByVal value As InsCollection(Of PerilPremium))
      SetFieldValue(Of InsCollection(Of PerilPremium))(m_perilpremiums, value, "PerilPremiums", False)
    End Set
  End Property

  Private m_ScheduledItems As InsCollection(Of ScheduledItem)
  Public Property ScheduledItems() As InsCollection(Of ScheduledItem)
    Get
      ' Starts empty on first read, so adding an item never needs a prior assignment.
      If m_ScheduledItems Is Nothing Then m_ScheduledItems = New InsCollection(Of ScheduledItem)
      Return m_ScheduledItems
    End Get
    Set(ByVal value As InsCollection(Of ScheduledItem))
      SetFieldValue(Of InsCollection(Of ScheduledItem))(m_ScheduledItems, value, "ScheduledItems", False)
    End Set
  End Property

  Private m_FarmStructures As InsCollection(Of FarmStructure)
  Public Property FarmStructures() As InsCollection(Of FarmStructure)
    Get
      ' Uses the same lazy creation and False flag as the other collections.
      If m_FarmStructures Is Nothing Then m_FarmStructures = New InsCollection(Of FarmStructure)
      Return m_FarmStructures
    End Get
    Set(ByVal value As InsCollection(Of FarmStructure))
      SetFieldValue(Of InsCollection(Of FarmStructure))(m_FarmStructures, value, "FarmStructures", False)
    End Set
  End Property

  Private m_IncreasedSpecialLimits As InsCollection(Of IncreasedSpecialLimit)
  Public Property IncreasedSpecialLimits() As InsCollection(Of IncreasedSpecialLimit)
    Get
      ' Ordinary lazy collection. Compare IncreasedLimitsSpecialLimits further down, which is a
      ' single object with no lazy creation.
      If m_IncreasedSpecialLimits Is Nothing Then m_IncreasedSpecialLimits = New InsCollection(Of IncreasedSpecialLimit)
      Return m_IncreasedSpecialLimits
    End Get
    Set(ByVal value As InsCollection(Of IncreasedSpecialLimit))
      SetFieldValue(Of InsCollection(Of IncreasedSpecialLimit))(m_IncreasedSpecialLimits, value, "IncreasedSpecialLimits", False)
    End Set
  End Property

  Private m_OtherStructuresAdditional As InsCollection(Of OtherStructureAdditional)
  Public Property OtherStructuresAdditional() As InsCollection(Of OtherStructureAdditional)
    Get
      ' One of several other-structure collections on this location, alongside OtherStructures,
      ' OtherStructuresSpecific, OtherStructuresRented, UnitOwnersOtherStructures and
      ' OtherStructuresIncreasedLimits. Each has its own field and element type.
      If m_OtherStructuresAdditional Is Nothing Then m_OtherStructuresAdditional = New InsCollection(Of OtherStructureAdditional)
      Return m_OtherStructuresAdditional
    End Get
    Set(ByVal value As InsCollection(Of OtherStructureAdditional))
      SetFieldValue(Of InsCollection(Of OtherStructureAdditional))(m_OtherStructuresAdditional, value, "OtherStructuresAdditional", False)
    End Set
  End Property

  Private m_CanineInformation As InsCollection(Of CanineInformation)
  Public Property CanineInformation() As InsCollection(Of CanineInformation)
    Get
      ' The property is named after its element type, CanineInformation, yet holds a collection of
      ' them.
      If m_CanineInformation Is Nothing Then m_CanineInformation = New InsCollection(Of CanineInformation)
      Return m_CanineInformation
    End Get
    Set(ByVal value As InsCollection(Of CanineInformation))
      SetFieldValue(Of InsCollection(Of CanineInformation))(m_CanineInformation, value, "CanineInformation", False)
    End Set
  End Property


  Private m_OtherStructuresSpecific As InsCollection(Of OtherStructureSpecific)
  Public Property OtherStructuresSpecific() As InsCollection(Of OtherStructureSpecific)
    Get
      If m_OtherStructuresSpecific Is Nothing Then m_OtherStructuresSpecific = New InsCollection(Of OtherStructureSpecific)
      Return m_OtherStructuresSpecific
    End Get
    Set(ByVal value As InsCollection(Of OtherStructureSpecific))
      SetFieldValue(Of InsCollection(Of OtherStructureSpecific))(m_OtherStructuresSpecific, value, "OtherStructuresSpecific", False)
    End Set
  End Property

  Private m_AdditionalDwellings As InsCollection(Of AdditionalDwelling)
  Public Property AdditionalDwellings() As InsCollection(Of AdditionalDwelling)
    Get
      ' Created empty on first read. The setter accepts Nothing.
      If m_AdditionalDwellings Is Nothing Then m_AdditionalDwellings = New InsCollection(Of AdditionalDwelling)
      Return m_AdditionalDwellings
    End Get
    Set(ByVal value As InsCollection(Of AdditionalDwelling))
      SetFieldValue(Of InsCollection(Of AdditionalDwelling))(m_AdditionalDwellings, value, "AdditionalDwellings", False)
    End Set
  End Property

  Private m_FarmersPersonalLiabilities As InsCollection(Of FarmersPersonalLiability)
  Public Property FarmersPersonalLiabilities() As InsCollection(Of FarmersPersonalLiability)
    Get
      ' Follows the same lazy pattern. Replacing the collection through the setter discards the
      ' previous instance reference held by this location.
      If m_FarmersPersonalLiabilities Is Nothing Then m_FarmersPersonalLiabilities = New InsCollection(Of FarmersPersonalLiability)
      Return m_FarmersPersonalLiabilities
    End Get
    Set(ByVal value As InsCollection(Of FarmersPersonalLiability))
      SetFieldValue(Of InsCollection(Of FarmersPersonalLiability))(m_FarmersPersonalLiabilities, value, "FarmersPersonalLiabilities", False)
    End Set
  End Property

  Private m_SecondaryLiabilities As InsCollection(Of SecondaryLiability)
  Public Property SecondaryLiabilities() As InsCollection(Of SecondaryLiability)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_SecondaryLiabilities Is Nothing Then m_SecondaryLiabilities = New InsCollection(Of SecondaryLiability)
      Return m_SecondaryLiabilities
    End Get
    Set(ByVal value As InsCollection(Of SecondaryLiability))
      SetFieldValue(Of InsCollection(Of SecondaryLiability))(m_SecondaryLiabilities, value, "SecondaryLiabilities", False)
    End Set
  End Property

  Private m_ResidentialBusinesses As InsCollection(Of ResidentialBusiness)
  Public Property ResidentialBusinesses() As InsCollection(Of ResidentialBusiness)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_ResidentialBusinesses Is Nothing Then m_ResidentialBusinesses = New InsCollection(Of ResidentialBusiness)
      Return m_ResidentialBusinesses
    End Get
    Set(ByVal value As InsCollection(Of ResidentialBusiness))
      SetFieldValue(Of InsCollection(Of ResidentialBusiness))(m_ResidentialBusinesses, value, "ResidentialBusinesses", False)
    End Set
  End Property

  Private m_OtherStructuresRenteds As InsCollection(Of OtherStructureRented)
  Public Property OtherStructuresRented() As InsCollection(Of OtherStructureRented)
    Get
      ' The field m_OtherStructuresRenteds and the property OtherStructuresRented are spelled
      ' differently. The setter passes the property's spelling.
      If m_OtherStructuresRenteds Is Nothing Then m_OtherStructuresRenteds = New InsCollection(Of OtherStructureRented)
      Return m_OtherStructuresRenteds
    End Get
    Set(ByVal value As InsCollection(Of OtherStructureRented))
      SetFieldValue(Of InsCollection(Of OtherStructureRented))(m_OtherStructuresRenteds, value, "OtherStructuresRented", False)
    End Set
  End Property

  Private m_BuildingAdditions As InsCollection(Of BuildingAdditions)
  Public Property BuildingAdditions() As InsCollection(Of BuildingAdditions)
    Get
      ' The element type BuildingAdditions is plural, the same as the property.
      If m_BuildingAdditions Is Nothing Then m_BuildingAdditions = New InsCollection(Of BuildingAdditions)
      Return m_BuildingAdditions
    End Get
    Set(ByVal value As InsCollection(Of BuildingAdditions))
      SetFieldValue(Of InsCollection(Of BuildingAdditions))(m_BuildingAdditions, value, "BuildingAdditions", False)
    End Set
  End Property

  Private m_IncreasedPersonalProperties As InsCollection(Of IncreasedPersonalProperty)
  Public Property IncreasedPersonalProperties() As InsCollection(Of IncreasedPersonalProperty)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_IncreasedPersonalProperties Is Nothing Then m_IncreasedPersonalProperties = New InsCollection(Of IncreasedPersonalProperty)
      Return m_IncreasedPersonalProperties
    End Get
    Set(ByVal value As InsCollection(Of IncreasedPersonalProperty))
      SetFieldValue(Of InsCollection(Of IncreasedPersonalProperty))(m_IncreasedPersonalProperties, value, "IncreasedPersonalProperties", False)
    End Set
  End Property


  Private m_SafeDepositBoxes As InsCollection(Of SafeDepositBox)
  Public Property SafeDepositBoxes() As InsCollection(Of SafeDepositBox)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_SafeDepositBoxes Is Nothing Then m_SafeDepositBoxes = New InsCollection(Of SafeDepositBox)
      Return m_SafeDepositBoxes
    End Get
    Set(ByVal value As InsCollection(Of SafeDepositBox))
      SetFieldValue(Of InsCollection(Of SafeDepositBox))(m_SafeDepositBoxes, value, "SafeDepositBoxes", False)
    End Set
  End Property

  Private m_StudentPersonalEffects As InsCollection(Of StudentPersonalEffect)
  Public Property StudentPersonalEffects() As InsCollection(Of StudentPersonalEffect)
    Get
      If m_StudentPersonalEffects Is Nothing Then m_StudentPersonalEffects = New InsCollection(Of StudentPersonalEffect)
      Return m_StudentPersonalEffects
    End Get
    Set(ByVal value As InsCollection(Of StudentPersonalEffect))
      SetFieldValue(Of InsCollection(Of StudentPersonalEffect))(m_StudentPersonalEffects, value, "StudentPersonalEffects", False)
    End Set
  End Property

  Private m_TheftCoverages As InsCollection(Of TheftCoverage)
  Public Property TheftCoverages() As InsCollection(Of TheftCoverage)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_TheftCoverages Is Nothing Then m_TheftCoverages = New InsCollection(Of TheftCoverage)
      Return m_TheftCoverages
    End Get
    Set(ByVal value As InsCollection(Of TheftCoverage))
      SetFieldValue(Of InsCollection(Of TheftCoverage))(m_TheftCoverages, value, "TheftCoverages", False)
    End Set
  End Property

  Private m_UnitOwnersOtherStructures As InsCollection(Of UnitOwnersOtherStructure)
  Public Property UnitOwnersOtherStructures() As InsCollection(Of UnitOwnersOtherStructure)
    Get
      If m_UnitOwnersOtherStructures Is Nothing Then m_UnitOwnersOtherStructures = New InsCollection(Of UnitOwnersOtherStructure)
      Return m_UnitOwnersOtherStructures
    End Get
    Set(ByVal value As InsCollection(Of UnitOwnersOtherStructure))
      SetFieldValue(Of InsCollection(Of UnitOwnersOtherStructure))(m_UnitOwnersOtherStructures, value, "UnitOwnersOtherStructures", False)
    End Set
  End Property

  Private m_MineSubsidenceStructures As InsCollection(Of MineSubsidenceStructure)
  Public Property MineSubsidenceStructures() As InsCollection(Of MineSubsidenceStructure)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_MineSubsidenceStructures Is Nothing Then m_MineSubsidenceStructures = New InsCollection(Of MineSubsidenceStructure)
      Return m_MineSubsidenceStructures
    End Get
    Set(ByVal value As InsCollection(Of MineSubsidenceStructure))
      SetFieldValue(Of InsCollection(Of MineSubsidenceStructure))(m_MineSubsidenceStructures, value, "MineSubsidenceStructures", False)
    End Set
  End Property

  Private m_ExcessOilAndGases As InsCollection(Of ExcessOilAndGas)
  Public Property ExcessOilAndGases() As InsCollection(Of ExcessOilAndGas)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_ExcessOilAndGases Is Nothing Then m_ExcessOilAndGases = New InsCollection(Of ExcessOilAndGas)
      Return m_ExcessOilAndGases
    End Get
    Set(ByVal value As InsCollection(Of ExcessOilAndGas))
      SetFieldValue(Of InsCollection(Of ExcessOilAndGas))(m_ExcessOilAndGases, value, "ExcessOilAndGases", False)
    End Set
  End Property

  ''' <summary>
  ''' The type LocationCostEstimate comes from the ReplacementCost namespace imported at the top.
  ''' There is no lazy creation, so this is Nothing until assigned.
  ''' </summary>
  Public Property ReplacementCostEstimate() As LocationCostEstimate
    Get
      Return m_ReplacementCostEstimate
    End Get
    Set(ByVal value As LocationCostEstimate)
      SetFieldValue(Of LocationCostEstimate)(m_ReplacementCostEstimate, value, "ReplacementCostEstimate", False)
    End Set
  End Property

  Private m_AdditionalInsureds As InsCollection(Of AdditionalInsured)
  ''' <summary>
  ''' Uses the standard link layout, with additionalinsured_num as the child's number.
  ''' </summary>
  <LinkTable("LocationAdditionalInsuredLink", New String() {"policy_id", "policyimage_num", "location_num", "additionalinsured_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
  Public Property AdditionalInsureds() As InsCollection(Of AdditionalInsured)
    Get
      If m_AdditionalInsureds Is Nothing Then m_AdditionalInsureds = New InsCollection(Of AdditionalInsured)
      Return m_AdditionalInsureds
    End Get
    Set(ByVal value As InsCollection(Of AdditionalInsured))
      SetFieldValue(Of InsCollection(Of AdditionalInsured))(m_AdditionalInsureds, value, "AdditionalInsureds", False)
    End Set
  End Property

  Private m_ScheduledCoverages As InsCollection(Of ScheduledCoverage)
  ''' <summary>
  ''' Uses the standard link layout, with scheduledcoverage_num as the child's number.
  ''' </summary>
  <LinkTable("LocationScheduledCoverageLink", New String() {"policy_id", "policyimage_num", "location_num", "scheduledcoverage_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
  Public Property ScheduledCoverages() As InsCollection(Of ScheduledCoverage)
    Get
      If m_ScheduledCoverages Is Nothing Then m_ScheduledCoverages = New InsCollection(Of ScheduledCoverage)
      Return m_ScheduledCoverages
    End Get
    Set(ByVal value As InsCollection(Of ScheduledCoverage))
      SetFieldValue(Of InsCollection(Of ScheduledCoverage))(m_ScheduledCoverages, value, "ScheduledCoverages", False)
    End Set
  End Property

  ''' <summary>
  ''' This is a single object, unlike the IncreasedSpecialLimits collection above, and it returns
  ''' Nothing until assigned.
  ''' </summary>
  Public Property IncreasedLimitsSpecialLimits() As IncreasedLimitsSpecialLimits
    Get
      Return m_IncreasedLimitsSpecialLimits
    End Get
    Set(ByVal value As IncreasedLimitsSpecialLimits)
      SetFieldValue(Of IncreasedLimitsSpecialLimits)(m_IncreasedLimitsSpecialLimits, value, "IncreasedLimitsSpecialLimits", False)
    End Set
  End Property

  Private m_OtherStructuresIncreasedLimits As InsCollection(Of OtherStructuresIncreasedLimits)
  Public Property OtherStructuresIncreasedLimits() As InsCollection(Of OtherStructuresIncreasedLimits)
    Get
      ' This collection's element type is plural, the same as the property,
      ' OtherStructuresIncreasedLimits.
      If m_OtherStructuresIncreasedLimits Is Nothing Then m_OtherStructuresIncreasedLimits = New InsCollection(Of OtherStructuresIncreasedLimits)
      Return m_OtherStructuresIncreasedLimits
    End Get
    Set(ByVal value As InsCollection(Of OtherStructuresIncreasedLimits))
      SetFieldValue(Of InsCollection(Of OtherStructuresIncreasedLimits))(m_OtherStructuresIncreasedLimits, value, "OtherStructuresIncreasedLimits", False)
    End Set
  End Property

  Private m_SpecificStructures As InsCollection(Of SpecificStructures)
  Public Property SpecificStructures() As InsCollection(Of SpecificStructures)
    Get
      If m_SpecificStructures Is Nothing Then m_SpecificStructures = New InsCollection(Of SpecificStructures)
      Return m_SpecificStructures
    End Get
    Set(ByVal value As InsCollection(Of SpecificStructures))
      SetFieldValue(Of InsCollection(Of SpecificStructures))(m_SpecificStructures, value, "SpecificStructures", False)
    End Set
  End Property

  ''' <summary>
  ''' Returns the field as is, without creating an instance, so it can be Nothing.
  ''' </summary>
  Public Property LandlordsFurnishings() As LandlordsFurnishings
    Get
      Return m_LandlordsFurnishings
    End Get
    Set(ByVal value As LandlordsFurnishings)
      SetFieldValue(Of LandlordsFurnishings)(m_LandlordsFurnishings, value, "LandlordsFurnishings", False)
    End Set
  End Property

  Private m_OtherInsuredLocations As InsCollection(Of OtherInsuredLocation)
  Public Property OtherInsuredLocations() As InsCollection(Of OtherInsuredLocation)
    Get
      ' Ordinary lazy collection with the False flag.
      If m_OtherInsuredLocations Is Nothing Then m_OtherInsuredLocations = New InsCollection(Of OtherInsuredLocation)
      Return m_OtherInsuredLocations
    End Get
    Set(ByVal value As InsCollection(Of OtherInsuredLocation))
      SetFieldValue(Of InsCollection(Of OtherInsuredLocation))(m_OtherInsuredLocations, value, "OtherInsuredLocations", False)
    End Set
  End Property

  Private m_GLClassifications As InsCollection(Of GLClassification)
  ''' <summary>
  ''' Uses the standard link layout, with glclassification_num as the child's number.
  ''' </summary>
  <LinkTable("LocationGLClassificationLink", New String() {"policy_id", "policyimage_num", "location_num", "glclassification_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
  Public Property GLClassifications() As InsCollection(Of GLClassification)
    Get
      If m_GLClassifications Is Nothing Then m_GLClassifications = New InsCollection(Of GLClassification)
      Return m_GLClassifications
    End Get
    Set(ByVal value As InsCollection(Of GLClassification))
      SetFieldValue(Of InsCollection(Of GLClassification))(m_GLClassifications, value, "GLClassifications", False)
    End Set
  End Property

  ''' <summary>
  ''' The LinkTable attribute sits on a single object, not a collection. The key layout is the same,
  ''' but the property holds at most one ClassificationCode and returns Nothing until one is
  ''' assigned.
  ''' </summary>
  <LinkTable("LocationClassificationCodeLink", New String() {"policy_id", "policyimage_num", "location_num", "classificationcode_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
  Public Property ClassificationCode() As ClassificationCode
    Get
      Return m_ClassificationCode
    End Get
    Set(ByVal value As ClassificationCode)
      SetFieldValue(Of ClassificationCode)(m_ClassificationCode, value, "ClassificationCode", False)
    End Set
  End Property


  Public Property ThirdPartyData() As ThirdPartyData
    Get
      ' The type comes from the ThirdParty namespace. It is created and reset on first read, like
      ' HurricaneMitigation.
      If m_ThirdPartyData Is Nothing Then
        m_ThirdPartyData = New ThirdPartyData()
        m_ThirdPartyData.ResetIsChanged()
      End If
      Return m_ThirdPartyData
    End Get
    Set(ByVal value As ThirdPartyData)
      SetFieldValue(Of ThirdPartyData)(m_ThirdPartyData, value, "ThirdPartyData", False)
    End Set
  End Property

  ''' <summary>
  ''' This directly implements the interface member, so code that holds the location as
  ''' IPDetObjWithAddedDeletedImageNum reads and writes this same field. As an Integer, an
  ''' unassigned value reads as 0.
  ''' </summary>
  Public Property AddedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
    Get
      Return m_AddedImageNum
    End Get
    Set(ByVal value As Integer)
      ' The setter passes True, unlike the collection setters.
      SetFieldValue(Of Integer)(m_AddedImageNum, value, "AddedImageNum", True)
    End Set
  End Property

  ''' <summary>
  ''' Paired with AddedImageNum: both implement the same interface and both pass True to
  ''' SetFieldValue.
  ''' </summary>
  Public Property DeletedImageNum() As Integer Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
    Get
      Return m_DeletedImageNum
    End Get
    Set(ByVal value As Integer)
      SetFieldValue(Of Integer)(m_DeletedImageNum, value, "DeletedImageNum", True)
    End Set
  End Property

  Private m_Trusts As InsCollection(Of Trust)
  Public Property Trusts() As InsCollection(Of Trust)
    Get
      If m_Trusts Is Nothing Then m_Trusts = New InsCollection(Of Trust)
      Return m_Trusts
    End Get
    Set(ByVal value As InsCollection(Of Trust))
      SetFieldValue(Of InsCollection(Of Trust))(m_Trusts, value, "Trusts", False)
    End Set
  End Property

  Public Property Elevation() As Elevation
    Get
      ' The new instance is created and has ResetIsChanged called on it, and the setter passes
      ' True. The three flood properties below combine the same two behaviors.
      If m_Elevation Is Nothing Then
        m_Elevation = New Elevation()
        m_Elevation.ResetIsChanged()
      End If

      Return m_Elevation
    End Get
    Set(ByVal value As Elevation)
      SetFieldValue(Of Elevation)(m_Elevation, value, "Elevation", True)
    End Set
  End Property

  ''' <summary>
  ''' m_CommunityMappings is a public auto-property, not a private field, and it is the member
  ''' marked for data-contract serialization under the name CommunityMappings. With EmitDefaultValue
  ''' False, a Nothing value is left out of the output. Once the wrapper below has been read, it
  ''' holds an empty collection, which is then emitted.
  ''' </summary>
  <DataMember(Name:="CommunityMappings", EmitDefaultValue:=False)>
  Public Property m_CommunityMappings As InsCollection(Of CommunityMapping)
  ''' <summary>
  ''' Reading m_CommunityMappings directly skips lazy creation and can return Nothing. This
  ''' wrapper's getter assigns through the auto-property, so the created collection is what gets
  ''' serialized.
  ''' </summary>
  Public Property CommunityMappings() As InsCollection(Of CommunityMapping)
    Get
      If m_CommunityMappings Is Nothing Then m_CommunityMappings = New InsCollection(Of CommunityMapping)
      Return m_CommunityMappings
    End Get
    Set(value As InsCollection(Of CommunityMapping))
      ' This is the only collection setter here that passes True.
      SetFieldValue(Of InsCollection(Of CommunityMapping))(m_CommunityMappings, value, "CommunityMappings", True)
    End Set
  End Property

  Public Property FloodEnclosureInfo() As FloodEnclosure
    Get
      ' Created and reset on first read. The setter passes True, like Elevation.
      If m_FloodEnclosureInfo Is Nothing Then
        m_FloodEnclosureInfo = New FloodEnclosure()
        m_FloodEnclosureInfo.ResetIsChanged()
      End If
      Return m_FloodEnclosureInfo
    End Get
    Set(ByVal value As FloodEnclosure)
      SetFieldValue(Of FloodEnclosure)(m_FloodEnclosureInfo, value, "FloodEnclosureInfo", True)
    End Set
  End Property

  Public Property FloodGarageInfo() As FloodGarage
    Get
      ' Same pattern as FloodEnclosureInfo: lazy creation, ResetIsChanged, and True in the setter.
      If m_FloodGarageInfo Is Nothing Then
        m_FloodGarageInfo = New FloodGarage()
        m_FloodGarageInfo.ResetIsChanged()
      End If
      Return m_FloodGarageInfo
    End Get
    Set(ByVal value As FloodGarage)
      SetFieldValue(Of FloodGarage)(m_FloodGarageInfo, value, "FloodGarageInfo", True)
    End Set
  End Property

  Public Property FloodBasementInfo() As FloodBasement
    Get
      ' Same pattern as the other two flood properties. Assigning Nothing makes the next read
      ' build a fresh, reset FloodBasement.
      If m_FloodBasementInfo Is Nothing Then
        m_FloodBasementInfo = New FloodBasement()
        m_FloodBasementInfo.ResetIsChanged()
      End If
      Return m_FloodBasementInfo
    End Get
    Set(ByVal value As FloodBasement)
      SetFieldValue(Of FloodBasement)(m_FloodBasementInfo, value, "FloodBasementInfo", True)
    End Set
  End Property

End Class
End Namespace
