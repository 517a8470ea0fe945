' Exposes a policy location's rating and underwriting attributes as typed properties, each backed
' by a private m_ field kept elsewhere in the partial class. Every getter returns its field as
' stored. Every setter passes the field, the new value, a string name and True to the inherited
' SetFieldValue(Of T), so all writes share one path defined in the base type. Territory2Num,
' LinkNumber and TerritoryAddress are bound to interface members, and TerritoryAddress is bound
' privately, so outside code reaches it only through its interface. Apart from TerritoryAddress,
' which reads Address, no property here reads another's field.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
Partial Public Class Location
    Inherits InsPolicyEntity
    Implements IPDetObjWithModifiers, IPDetObjWithDisplayableQualities, IPDetObjWithPackageUnitNum, IPDetObjWithCoverages,
               IPDetObjWithTerritory2Num, IPDetObjWithProtectionClass, IPDetObjWithFireInfo, IObjWithLinkNumber, IPDetObjWithAddedDeletedImageNum, ICoverageDefaultPlanRiskWithCoverages


#Region "Properties"

#Region "Auto-Gen"

    ''' <summary>
    ''' The setter's third argument is the property's own name. Every setter below follows this
    ''' pattern except TerritoryNum. That string, not the field name, is what SetFieldValue receives
    ''' for the value.
    ''' </summary>
    Public Property NumberOfApartments() As Integer
        Get
            ' The getter applies no defaulting or conversion. A value that was never set reads as
            ' whatever the field was initialized to elsewhere in the partial class.
            Return m_NumberOfApartments
        End Get
        Set(ByVal Value As Integer)
            ' Every setter in this region passes True as the last argument. If one property passed
            ' False, it would be the only property handled differently by SetFieldValue.
            SetFieldValue(Of Integer)(m_NumberOfApartments, Value, "NumberOfApartments", True)
        End Set
    End Property
    ''' <summary>
    ''' NumberOfFireDivisions and NumberOfUnitsInFireDivision have separate fields. This file
    ''' enforces no relation between them, so units per division is not checked against the division
    ''' count.
    ''' </summary>
    Public Property NumberOfFireDivisions() As Integer
        Get
            Return m_NumberOfFireDivisions
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfFireDivisions, Value, "NumberOfFireDivisions", True)
        End Set
    End Property
    ''' <summary>
    ''' The setter itself does no range check on the count. Zero and negative Integers are handed to
    ''' SetFieldValue just like positive ones.
    ''' </summary>
    Public Property NumberOfHouseholdResidents() As Integer
        Get
            Return m_NumberOfHouseholdResidents
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfHouseholdResidents, Value, "NumberOfHouseholdResidents", True)
        End Set
    End Property
    Public Property NumberOfRooms() As Integer
        Get
            Return m_NumberOfRooms
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfRooms, Value, "NumberOfRooms", True)
        End Set
    End Property
    ''' <summary>
    ''' This count is independent of WoodStove and WoodStoveTypeId further down. Setting the count
    ''' does not set either of those, and setting them does not change the count.
    ''' </summary>
    Public Property NumberOfSolidFuelBurningUnits() As Integer
        Get
            Return m_NumberOfSolidFuelBurningUnits
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfSolidFuelBurningUnits, Value, "NumberOfSolidFuelBurningUnits", True)
        End Set
    End Property
    ''' <summary>
    ''' Nothing derives this count by multiplying or dividing other counts. For example, 3 divisions
    ''' of 4 units leave NumberOfApartments at whatever was last assigned, not 12.
    ''' </summary>
    Public Property NumberOfUnitsInFireDivision() As Integer
        Get
            Return m_NumberOfUnitsInFireDivision
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfUnitsInFireDivision, Value, "NumberOfUnitsInFireDivision", True)
        End Set
    End Property
    ''' <summary>
    ''' OccupancyCodeId holds an Integer key only. No lookup happens here, so an id that matches no
    ''' code is stored as given. It is also separate from OccupancyTypeId further down.
    ''' </summary>
    Public Property OccupancyCodeId() As Integer
        Get
            Return m_OccupancyCodeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_OccupancyCodeId, Value, "OccupancyCodeId", True)
        End Set
    End Property
    ''' <summary>
    ''' Boolean flags such as OccupiedDaily have no third "unknown" state. A flag that was never set
    ''' reads the same as one set to False.
    ''' </summary>
    Public Property OccupiedDaily() As Boolean
        Get
            Return m_OccupiedDaily
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_OccupiedDaily, Value, "OccupiedDaily", True)
        End Set
    End Property
    ''' <summary>
    ''' OilTankLocation is free text. The getter returns the field as stored, so readers should
    ''' allow for Nothing or an empty string.
    ''' </summary>
    Public Property OilTankLocation() As String
        Get
            Return m_OilTankLocation
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_OilTankLocation, Value, "OilTankLocation", True)
        End Set
    End Property
    ''' <summary>
    ''' PermanentFoundation is a stand-alone flag. No other property in this file reads it or is set
    ''' from it.
    ''' </summary>
    Public Property PermanentFoundation() As Boolean
        Get
            Return m_PermanentFoundation
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_PermanentFoundation, Value, "PermanentFoundation", True)
        End Set
    End Property
    ''' <summary>
    ''' PersonalLiabilityTerritoryCode, TerritoryNum and Territory2Num each have their own field.
    ''' Changing one never updates the others.
    ''' </summary>
    Public Property PersonalLiabilityTerritoryCode() As Integer
        Get
            Return m_PersonalLiabilityTerritoryCode
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PersonalLiabilityTerritoryCode, Value, "PersonalLiabilityTerritoryCode", True)
        End Set
    End Property
    ''' <summary>
    ''' PrimaryResidence and PrimaryLocation are independent flags. Nothing in this file keeps only
    ''' one location of a policy marked primary.
    ''' </summary>
    Public Property PrimaryResidence() As Boolean
        Get
            Return m_PrimaryResidence
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_PrimaryResidence, Value, "PrimaryResidence", True)
        End Set
    End Property
    ''' <summary>
    ''' The heating type id and its OtherDescription companion are stored separately. Changing the
    ''' id leaves the description in place, because nothing here clears it.
    ''' </summary>
    Public Property PrimaryHeatingTypeId() As Integer
        Get
            Return m_PrimaryHeatingTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PrimaryHeatingTypeId, Value, "PrimaryHeatingTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' The description accepts any String, including Nothing. It is kept regardless of which
    ''' PrimaryHeatingTypeId is set.
    ''' </summary>
    Public Property PrimaryHeatingTypeOtherDescription() As String
        Get
            Return m_PrimaryHeatingTypeOtherDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_PrimaryHeatingTypeOtherDescription, Value, "PrimaryHeatingTypeOtherDescription", True)
        End Set
    End Property
    ''' <summary>
    ''' Setting PrimaryLocation on one Location does not reset the flag on any other Location,
    ''' because the setter touches only this instance's field.
    ''' </summary>
    Public Property PrimaryLocation() As Boolean
        Get
            Return m_PrimaryLocation
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_PrimaryLocation, Value, "PrimaryLocation", True)
        End Set
    End Property
    ''' <summary>
    ''' PremiumGroup, PremiumGroupExtendedCoverage and PremiumGroupFire are three unrelated Integer
    ''' fields. None is derived from the others here.
    ''' </summary>
    Public Property PremiumGroup() As Integer
        Get
            Return m_PremiumGroup
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PremiumGroup, Value, "PremiumGroup", True)
        End Set
    End Property
    ''' <summary>
    ''' The Rct flags, RctValue and RctLastDate are separate fields written one at a time. Nothing
    ''' here keeps them consistent, so RctVerified can be True while RctExists is False.
    ''' </summary>
    Public Property RctExists() As Boolean
        Get
            Return m_RctExists
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_RctExists, Value, "RctExists", True)
        End Set
    End Property
    Public Property RctVerified() As Boolean
        Get
            Return m_RctVerified
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_RctVerified, Value, "RctVerified", True)
        End Set
    End Property
    ''' <summary>
    ''' RctAttempted is not set as a side effect of setting RctExists or RctValue. Each of these
    ''' properties writes only its own field.
    ''' </summary>
    Public Property RctAttempted() As Boolean
        Get
            Return m_RctAttempted
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_RctAttempted, Value, "RctAttempted", True)
        End Set
    End Property
    ''' <summary>
    ''' RctOverridden is independent of RctValue. Overriding does not clear or replace the stored
    ''' value in this file.
    ''' </summary>
    Public Property RctOverridden() As Boolean
        Get
            Return m_RctOverridden
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_RctOverridden, Value, "RctOverridden", True)
        End Set
    End Property
    ''' <summary>
    ''' RctValue is a String, not a number. Any numeric meaning must be parsed by the reader, and
    ''' this property applies no format check.
    ''' </summary>
    Public Property RctValue() As String
        Get
            Return m_RctValue
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_RctValue, Value, "RctValue", True)
        End Set
    End Property
    ''' <summary>
    ''' This Integer shares the PremiumGroup prefix but not its field. Setting PremiumGroup leaves
    ''' it untouched.
    ''' </summary>
    Public Property PremiumGroupExtendedCoverage() As Integer
        Get
            Return m_PremiumGroupExtendedCoverage
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PremiumGroupExtendedCoverage, Value, "PremiumGroupExtendedCoverage", True)
        End Set
    End Property
    Public Property PremiumGroupFire() As Integer
        Get
            Return m_PremiumGroupFire
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PremiumGroupFire, Value, "PremiumGroupFire", True)
        End Set
    End Property
    ''' <summary>
    ''' ProgramTypeId is an Integer key with no validation here. Any value, including 0, is passed
    ''' to SetFieldValue.
    ''' </summary>
    Public Property ProgramTypeId() As Integer
        Get
            Return m_ProgramTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_ProgramTypeId, Value, "ProgramTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' PurchaseDate uses InsDateTime, as do the other dates in this file. The getter returns the
    ''' field as stored, with no conversion to a system date.
    ''' </summary>
    Public Property PurchaseDate() As InsDateTime
        Get
            Return m_PurchaseDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_PurchaseDate, Value, "PurchaseDate", True)
        End Set
    End Property
    ''' <summary>
    ''' Money and size amounts such as PurchasePrice, RebuildCost, the premiums and GrossReceipts
    ''' use Decimal. An amount like 1234.56 is therefore held exactly rather than with binary
    ''' floating-point rounding.
    ''' </summary>
    Public Property PurchasePrice() As Decimal
        Get
            Return m_PurchasePrice
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_PurchasePrice, Value, "PurchasePrice", True)
        End Set
    End Property
    Public Property PurchaseTypeId() As Integer
        Get
            Return m_PurchaseTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PurchaseTypeId, Value, "PurchaseTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' RatingTypeId is stored, not inferred from other fields. Nothing in this file reads it.
    ''' </summary>
    Public Property RatingTypeId() As Integer
        Get
            Return m_RatingTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_RatingTypeId, Value, "RatingTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' RebuildCost is independent of the Rct fields and PurchasePrice. For example, setting
    ''' RctValue does not change RebuildCost.
    ''' </summary>
    Public Property RebuildCost() As Decimal
        Get
            Return m_RebuildCost
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_RebuildCost, Value, "RebuildCost", True)
        End Set
    End Property
    Public Property RentalFrequencyTypeId() As Integer
        Get
            Return m_RentalFrequencyTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_RentalFrequencyTypeId, Value, "RentalFrequencyTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' RoofTypeDescription and RoofTypeId are kept apart. A description can outlive a change of
    ''' RoofTypeId, because neither setter touches the other field.
    ''' </summary>
    Public Property RoofTypeDescription() As String
        Get
            Return m_RoofTypeDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_RoofTypeDescription, Value, "RoofTypeDescription", True)
        End Set
    End Property
    Public Property RoofTypeId() As Integer
        Get
            Return m_RoofTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_RoofTypeId, Value, "RoofTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' The secondary heating pair mirrors the primary pair: an Integer id plus free-text
    ''' description, each with its own field and no link to the primary values.
    ''' </summary>
    Public Property SecondaryHeatingTypeId() As Integer
        Get
            Return m_SecondaryHeatingTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SecondaryHeatingTypeId, Value, "SecondaryHeatingTypeId", True)
        End Set
    End Property
    Public Property SecondaryHeatingTypeOtherDescription() As String
        Get
            Return m_SecondaryHeatingTypeOtherDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_SecondaryHeatingTypeOtherDescription, Value, "SecondaryHeatingTypeOtherDescription", True)
        End Set
    End Property
    ''' <summary>
    ''' SecuredCommunityTypeId is an Integer key passed through unchanged by this property.
    ''' </summary>
    Public Property SecuredCommunityTypeId() As Integer
        Get
            Return m_SecuredCommunityTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SecuredCommunityTypeId, Value, "SecuredCommunityTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' FloodZoneTypeId is separate from DistanceToWaterId and ShoreDistance. Setting one does not
    ''' set the others.
    ''' </summary>
    Public Property FloodZoneTypeId() As Integer
        Get
            Return m_FloodZoneTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_FloodZoneTypeId, Value, "FloodZoneTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' ShoreDistance and SinkHoleIndex are Strings. A distance or index is held as text, and no
    ''' unit or numeric range applies at this layer.
    ''' </summary>
    Public Property ShoreDistance() As String
        Get
            Return m_ShoreDistance
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_ShoreDistance, Value, "ShoreDistance", True)
        End Set
    End Property
    Public Property SinkHoleIndex() As String
        Get
            Return m_SinkHoleIndex
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_SinkHoleIndex, Value, "SinkHoleIndex", True)
        End Set
    End Property
    ''' <summary>
    ''' SpaceHeaterTypeId, SprinklerTypeId and StormShutterTypeId are independent Integer keys with
    ''' no cross-checks here.
    ''' </summary>
    Public Property SpaceHeaterTypeId() As Integer
        Get
            Return m_SpaceHeaterTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SpaceHeaterTypeId, Value, "SpaceHeaterTypeId", True)
        End Set
    End Property
    Public Property SprinklerTypeId() As Integer
        Get
            Return m_SprinklerTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SprinklerTypeId, Value, "SprinklerTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' SquareFeet and SquareFootage, further down, are two separate properties with their own
    ''' fields and names. Setting one does not update the other, so code must read the one it wrote.
    ''' </summary>
    Public Property SquareFeet() As Integer
        Get
            Return m_SquareFeet
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SquareFeet, Value, "SquareFeet", True)
        End Set
    End Property
    ''' <summary>
    ''' The basement, breezeway and garage footages are not summed into SquareFeet anywhere in this
    ''' file. For example, 800 basement plus 400 garage leaves SquareFeet at whatever was last set.
    ''' </summary>
    Public Property SquareFootageBasement() As Integer
        Get
            Return m_SquareFootageBasement
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SquareFootageBasement, Value, "SquareFootageBasement", True)
        End Set
    End Property
    Public Property SquareFootageBreezeway() As Integer
        Get
            Return m_SquareFootageBreezeway
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SquareFootageBreezeway, Value, "SquareFootageBreezeway", True)
        End Set
    End Property
    Public Property SquareFootageGarage() As Integer
        Get
            Return m_SquareFootageGarage
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SquareFootageGarage, Value, "SquareFootageGarage", True)
        End Set
    End Property
    Public Property StormShutterTypeId() As Integer
        Get
            Return m_StormShutterTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_StormShutterTypeId, Value, "StormShutterTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' StructureTypeId is an Integer key. No other property here reads it or is constrained by it.
    ''' </summary>
    Public Property StructureTypeId() As Integer
        Get
            Return m_StructureTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_StructureTypeId, Value, "StructureTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' SwimmingPoolLocationTypeId is stored on its own. Nothing here ties it to AboveGround further
    ''' down.
    ''' </summary>
    Public Property SwimmingPoolLocationTypeId() As Integer
        Get
            Return m_SwimmingPoolLocationTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SwimmingPoolLocationTypeId, Value, "SwimmingPoolLocationTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' TaxCode is an Integer, so a code written with leading zeros, such as 0042, is held as 42.
    ''' </summary>
    Public Property TaxCode() As Integer
        Get
            Return m_TaxCode
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TaxCode, Value, "TaxCode", True)
        End Set
    End Property
    ''' <summary>
    ''' SubTerritoryNumber is text, while TerritoryNum is an Integer. A sub-territory value keeps
    ''' its exact characters, including leading zeros.
    ''' </summary>
    Public Property SubTerritoryNumber() As String
        Get
            Return m_SubTerritoryNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_SubTerritoryNumber, Value, "SubTerritoryNumber", True)
        End Set
    End Property
    ''' <summary>
    ''' TerritoryNum is the one property whose name differs from its field and its SetFieldValue
    ''' name. It reads m_TerritoryNumber and reports "TerritoryNumber". Anything keyed on the
    ''' reported name sees TerritoryNumber, so changing that string changes what such code finds.
    ''' </summary>
    Public Property TerritoryNum() As Integer
        Get
            Return m_TerritoryNumber
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TerritoryNumber, Value, "TerritoryNumber", True)
        End Set
    End Property
    ''' <summary>
    ''' Through the Implements clause, code holding this object as IPDetObjWithTerritory2Num reads
    ''' and writes this same m_Territory2Num field.
    ''' </summary>
    Public Property Territory2Num() As Integer Implements IPDetObjWithTerritory2Num.Territory2Num
        Get
            Return m_Territory2Num
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_Territory2Num, Value, "Territory2Num", True)
        End Set
    End Property

    ''' <summary>
    ''' TerritoryAddress is Private and ReadOnly yet bound to
    ''' IPDetObjWithTerritoryNum.TerritoryAddress. Outside this class it can be reached only through
    ''' that interface, never as a member of Location.
    ''' </summary>
    Private ReadOnly Property TerritoryAddress As Address Implements IPDetObjWithTerritoryNum.TerritoryAddress
        Get
            ' TerritoryAddress has no field or fallback of its own. It always reflects the
            ' location's current Address, so replacing Address changes what the interface sees.
            Return Me.Address
        End Get
    End Property

    ''' <summary>
    ''' TerritoryGroupId is set independently of TerritoryNum. Nothing here derives the group from
    ''' the territory number.
    ''' </summary>
    Public Property TerritoryGroupId() As Integer
        Get
            Return m_TerritoryGroupId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TerritoryGroupId, Value, "TerritoryGroupId", True)
        End Set
    End Property
    ''' <summary>
    ''' RctLastDate is not stamped automatically when other Rct fields change. It holds only what
    ''' was last assigned.
    ''' </summary>
    Public Property RctLastDate() As InsDateTime
        Get
            Return m_RctLastDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_RctLastDate, Value, "RctLastDate", True)
        End Set
    End Property
    ''' <summary>
    ''' Tier is an unrestricted Integer at this layer. The setter applies no upper or lower bound.
    ''' </summary>
    Public Property Tier() As Integer
        Get
            Return m_Tier
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_Tier, Value, "Tier", True)
        End Set
    End Property
    Public Property RoofExclusion() As Boolean
        Get
            Return m_RoofExclusion
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_RoofExclusion, Value, "RoofExclusion", True)
        End Set
    End Property
    ''' <summary>
    ''' UsageTypeId and UsageId, further down, are separate properties with separate fields. Neither
    ''' is mapped to the other here.
    ''' </summary>
    Public Property UsageTypeId() As Integer
        Get
            Return m_UsageTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_UsageTypeId, Value, "UsageTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' VacancyFromDate and VacancyToDate are set independently. Nothing here checks that the from
    ''' date comes before the to date, so an inverted range is stored as given.
    ''' </summary>
    Public Property VacancyFromDate() As InsDateTime
        Get
            Return m_VacancyFromDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_VacancyFromDate, Value, "VacancyFromDate", True)
        End Set
    End Property
    Public Property VacancyToDate() As InsDateTime
        Get
            Return m_VacancyToDate
        End Get
        Set(ByVal Value As InsDateTime)
            SetFieldValue(Of InsDateTime)(m_VacancyToDate, Value, "VacancyToDate", True)
        End Set
    End Property
    ''' <summary>
    ''' VisibleToNeighbors is a plain flag with no dependency on any other field in this file.
    ''' </summary>
    Public Property VisibleToNeighbors() As Boolean
        Get
            Return m_VisibleToNeighbors
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_VisibleToNeighbors, Value, "VisibleToNeighbors", True)
        End Set
    End Property
    ''' <summary>
    ''' VmmTypeId is an Integer key stored without validation here.
    ''' </summary>
    Public Property VmmTypeId() As Integer
        Get
            Return m_VmmTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_VmmTypeId, Value, "VmmTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' WindClassTypeId is independent of BwindHailExclusion. Setting one leaves the other
    ''' unchanged.
    ''' </summary>
    Public Property WindClassTypeId() As Integer
        Get
            Return m_WindClassTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_WindClassTypeId, Value, "WindClassTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' WoodStove and WoodStoveTypeId are separate. Setting the flag to False leaves any stored type
    ''' id in place.
    ''' </summary>
    Public Property WoodStove() As Boolean
        Get
            Return m_WoodStove
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_WoodStove, Value, "WoodStove", True)
        End Set
    End Property
    Public Property WoodStoveTypeId() As Integer
        Get
            Return m_WoodStoveTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_WoodStoveTypeId, Value, "WoodStoveTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' YearBuilt is a plain Integer. No check against PurchaseDate or the current year is made
    ''' here.
    ''' </summary>
    Public Property YearBuilt() As Integer
        Get
            Return m_YearBuilt
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_YearBuilt, Value, "YearBuilt", True)
        End Set
    End Property
    ''' <summary>
    ''' DistanceToWaterId is an Integer key, while ShoreDistance is text. The two are stored and
    ''' read without reference to each other.
    ''' </summary>
    Public Property DistanceToWaterId() As Integer
        Get
            Return m_DistanceToWaterId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_DistanceToWaterId, Value, "DistanceToWaterId", True)
        End Set
    End Property
    ''' <summary>
    ''' MobileHomeParkNumber is an Integer, so a park number written 007 is held as 7, unlike the
    ''' String-typed numbers in this file.
    ''' </summary>
    Public Property MobileHomeParkNumber() As Integer
        Get
            Return m_MobileHomeParkNumber
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_MobileHomeParkNumber, Value, "MobileHomeParkNumber", True)
        End Set
    End Property
    ''' <summary>
    ''' ChangeInWrittenPremium is stored, not computed. Moving WrittenPremium from 500 to 650 leaves
    ''' this at its old value until something sets it to 150.
    ''' </summary>
    Public Property ChangeInWrittenPremium() As Decimal
        Get
            Return m_ChangeInWrittenPremium
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_ChangeInWrittenPremium, Value, "ChangeInWrittenPremium", True)
        End Set
    End Property
    Public Property WrittenPremium() As Decimal
        Get
            Return m_WrittenPremium
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_WrittenPremium, Value, "WrittenPremium", True)
        End Set
    End Property
    ''' <summary>
    ''' AboveGround is a flag independent of SwimmingPoolLocationTypeId and every other field here.
    ''' </summary>
    Public Property AboveGround() As Boolean
        Get
            Return m_AboveGround
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_AboveGround, Value, "AboveGround", True)
        End Set
    End Property
    ''' <summary>
    ''' Acreage is a Decimal, so fractional acreage such as 2.75 is kept exactly.
    ''' </summary>
    Public Property Acreage() As Decimal
        Get
            Return m_Acreage
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_Acreage, Value, "Acreage", True)
        End Set
    End Property
    ''' <summary>
    ''' AdditionalInsured and AdditionalInsuredPremium are separate. Clearing the flag does not zero
    ''' the premium.
    ''' </summary>
    Public Property AdditionalInsured() As Boolean
        Get
            Return m_AdditionalInsured
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_AdditionalInsured, Value, "AdditionalInsured", True)
        End Set
    End Property
    Public Property AdditionalInsuredPremium() As Decimal
        Get
            Return m_AdditionalInsuredPremium
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_AdditionalInsuredPremium, Value, "AdditionalInsuredPremium", True)
        End Set
    End Property
    ''' <summary>
    ''' AggregateLimitId and the Auto limit ids below are independent Integer keys. None is derived
    ''' from another.
    ''' </summary>
    Public Property AggregateLimitId() As Integer
        Get
            Return m_AggregateLimitId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_AggregateLimitId, Value, "AggregateLimitId", True)
        End Set
    End Property
    ''' <summary>
    ''' AutoHome is a flag separate from AutoAdjustLimitsId, AutoLiabilityLimitId and
    ''' AutoUninsuredLimitId.
    ''' </summary>
    Public Property AutoHome() As Boolean
        Get
            Return m_AutoHome
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_AutoHome, Value, "AutoHome", True)
        End Set
    End Property
    Public Property AutoAdjustLimitsId() As Integer
        Get
            Return m_AutoAdjustLimitsId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_AutoAdjustLimitsId, Value, "AutoAdjustLimitsId", True)
        End Set
    End Property
    Public Property AutoLiabilityLimitId() As Integer
        Get
            Return m_AutoLiabilityLimitId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_AutoLiabilityLimitId, Value, "AutoLiabilityLimitId", True)
        End Set
    End Property
    Public Property AutoUninsuredLimitId() As Integer
        Get
            Return m_AutoUninsuredLimitId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_AutoUninsuredLimitId, Value, "AutoUninsuredLimitId", True)
        End Set
    End Property
    ''' <summary>
    ''' BCEG is kept as an Integer key with no range check in this property.
    ''' </summary>
    Public Property BCEG() As Integer
        Get
            Return m_BCEG
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_BCEG, Value, "BCEG", True)
        End Set
    End Property
    ''' <summary>
    ''' BnonDwelling is a stand-alone flag that no other property here reads.
    ''' </summary>
    Public Property BnonDwelling() As Boolean
        Get
            Return m_BnonDwelling
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_BnonDwelling, Value, "BnonDwelling", True)
        End Set
    End Property
    ''' <summary>
    ''' BuildersRisk is a flag independent of the occupancy and vacancy fields in this file.
    ''' </summary>
    Public Property BuildersRisk() As Boolean
        Get
            Return m_BuildersRisk
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_BuildersRisk, Value, "BuildersRisk", True)
        End Set
    End Property
    ''' <summary>
    ''' CentralBurglarAlarm, BurglarAlarm, BurglarCentral, BurglarPolice and BurglarLocal are
    ''' independent flags. None implies another here, so CentralBurglarAlarm and BurglarCentral can
    ''' disagree.
    ''' </summary>
    Public Property CentralBurglarAlarm() As Boolean
        Get
            Return m_CentralBurglarAlarm
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_CentralBurglarAlarm, Value, "CentralBurglarAlarm", True)
        End Set
    End Property
    Public Property BurglarAlarm() As Boolean
        Get
            Return m_BurglarAlarm
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_BurglarAlarm, Value, "BurglarAlarm", True)
        End Set
    End Property
    Public Property BurglarCentral() As Boolean
        Get
            Return m_BurglarCentral
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_BurglarCentral, Value, "BurglarCentral", True)
        End Set
    End Property
    Public Property BurglarPolice() As Boolean
        Get
            Return m_BurglarPolice
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_BurglarPolice, Value, "BurglarPolice", True)
        End Set
    End Property
    Public Property BurglarLocal() As Boolean
        Get
            Return m_BurglarLocal
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_BurglarLocal, Value, "BurglarLocal", True)
        End Set
    End Property
    ''' <summary>
    ''' BwindHailExclusion is stored on its own. Setting it does not change WindClassTypeId or any
    ''' coverage data.
    ''' </summary>
    Public Property BwindHailExclusion() As Boolean
        Get
            Return m_BwindHailExclusion
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_BwindHailExclusion, Value, "BwindHailExclusion", True)
        End Set
    End Property
    ''' <summary>
    ''' GrossReceipts is a Decimal amount that no property in this file derives from or feeds into.
    ''' </summary>
    Public Property GrossReceipts() As Decimal
        Get
            Return m_GrossReceipts
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_GrossReceipts, Value, "GrossReceipts", True)
        End Set
    End Property
    ''' <summary>
    ''' PercentOwnership is an Integer, so a fractional share cannot be stored, and no 0 to 100
    ''' range is enforced here.
    ''' </summary>
    Public Property PercentOwnership() As Integer
        Get
            Return m_PercentOwnership
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PercentOwnership, Value, "PercentOwnership", True)
        End Set
    End Property
    ''' <summary>
    ''' OccupancyTypeId is separate from OccupancyCodeId. Each has its own field and SetFieldValue
    ''' name.
    ''' </summary>
    Public Property OccupancyTypeId() As Integer
        Get
            Return m_OccupancyTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_OccupancyTypeId, Value, "OccupancyTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' PropertyInterestTypeId is an Integer key stored as given.
    ''' </summary>
    Public Property PropertyInterestTypeId() As Integer
        Get
            Return m_PropertyInterestTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_PropertyInterestTypeId, Value, "PropertyInterestTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' NumberOfUnitsId has its own field. Nothing here links it to NumberOfApartments or
    ''' NumberOfUnitsInFireDivision.
    ''' </summary>
    Public Property NumberOfUnitsId() As Integer
        Get
            Return m_NumberOfUnitsId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfUnitsId, Value, "NumberOfUnitsId", True)
        End Set
    End Property
    ''' <summary>
    ''' SquareFootage is distinct from SquareFeet. Both report their own names to SetFieldValue.
    ''' </summary>
    Public Property SquareFootage() As Integer
        Get
            Return m_SquareFootage
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_SquareFootage, Value, "SquareFootage", True)
        End Set
    End Property
    ''' <summary>
    ''' IndividualRiskFiling, IndividualRiskPremium and IndividualRiskDescription are three
    ''' independent fields. Turning the filing flag off does not clear the premium or description.
    ''' </summary>
    Public Property IndividualRiskFiling() As Boolean
        Get
            Return m_IndividualRiskFiling
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_IndividualRiskFiling, Value, "IndividualRiskFiling", True)
        End Set
    End Property
    Public Property IndividualRiskPremium() As Decimal
        Get
            Return m_IndividualRiskPremium
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_IndividualRiskPremium, Value, "IndividualRiskPremium", True)
        End Set
    End Property
    ''' <summary>
    ''' LeadLiability is a plain flag with no side effects in this file.
    ''' </summary>
    Public Property LeadLiability() As Boolean
        Get
            Return m_LeadLiability
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_LeadLiability, Value, "LeadLiability", True)
        End Set
    End Property
    ''' <summary>
    ''' TypeOfExposure is free text with no length or format rule here.
    ''' </summary>
    Public Property TypeOfExposure() As String
        Get
            Return m_TypeOfExposure
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_TypeOfExposure, Value, "TypeOfExposure", True)
        End Set
    End Property
    ''' <summary>
    ''' NumberOfParcels accepts any Integer, and nothing here relates it to Acreage.
    ''' </summary>
    Public Property NumberOfParcels() As Integer
        Get
            Return m_NumberOfParcels
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_NumberOfParcels, Value, "NumberOfParcels", True)
        End Set
    End Property
    ''' <summary>
    ''' LinkNumber implements IObjWithLinkNumber.LinkNumber and is a String. A link value keeps its
    ''' exact text, and interface callers write the same field.
    ''' </summary>
    Public Property LinkNumber() As String Implements IObjWithLinkNumber.LinkNumber
        Get
            Return m_LinkNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_LinkNumber, Value, "LinkNumber", True)
        End Set
    End Property
    Public Property IndividualRiskDescription() As String
        Get
            Return m_IndividualRiskDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_IndividualRiskDescription, Value, "IndividualRiskDescription", True)
        End Set
    End Property
    ''' <summary>
    ''' PersonalLiability is separate from PersonalLiabilityTerritoryCode. Setting the flag False
    ''' leaves the code in place.
    ''' </summary>
    Public Property PersonalLiability() As Boolean
        Get
            Return m_PersonalLiability
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_PersonalLiability, Value, "PersonalLiability", True)
        End Set
    End Property
    ''' <summary>
    ''' The DesignatedPremises flag, description and premium are stored separately. Unsetting the
    ''' flag does not clear the other two.
    ''' </summary>
    Public Property DesignatedPremisesDescription() As String
        Get
            Return m_DesignatedPremisesDescription
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_DesignatedPremisesDescription, Value, "DesignatedPremisesDescription", True)
        End Set
    End Property
    Public Property DesignatedPremises() As Boolean
        Get
            Return m_DesignatedPremises
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_DesignatedPremises, Value, "DesignatedPremises", True)
        End Set
    End Property
    Public Property DesignatedPremisesPremium() As Decimal
        Get
            Return m_DesignatedPremisesPremium
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(Of Decimal)(m_DesignatedPremisesPremium, Value, "DesignatedPremisesPremium", True)
        End Set
    End Property
    ''' <summary>
    ''' ExcludePunitiveDamage is a flag independent of every other field here.
    ''' </summary>
    Public Property ExcludePunitiveDamage() As Boolean
        Get
            Return m_ExcludePunitiveDamage
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(Of Boolean)(m_ExcludePunitiveDamage, Value, "ExcludePunitiveDamage", True)
        End Set
    End Property
    ''' <summary>
    ''' Width and Length are Strings. No area is computed from them here, and a value like "12.5" is
    ''' kept as text rather than parsed.
    ''' </summary>
    Public Property Width() As String
        Get
            Return m_Width
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Width, Value, "Width", True)
        End Set
    End Property
    Public Property Length() As String
        Get
            Return m_Length
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Length, Value, "Length", True)
        End Set
    End Property
    ''' <summary>
    ''' CovaAutomaticIncreaseId and CovbAutomaticIncreaseId are separate Integer keys. Setting one
    ''' does not set the other.
    ''' </summary>
    Public Property CovaAutomaticIncreaseId() As Integer
        Get
            Return m_CovaAutomaticIncreaseId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_CovaAutomaticIncreaseId, Value, "CovaAutomaticIncreaseId", True)
        End Set
    End Property
    Public Property CovbAutomaticIncreaseId() As Integer
        Get
            Return m_CovbAutomaticIncreaseId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_CovbAutomaticIncreaseId, Value, "CovbAutomaticIncreaseId", True)
        End Set
    End Property
    ''' <summary>
    ''' SerialNumber, Model and Make are free text with no format rule here, so Nothing, empty or
    ''' padded values are stored as given.
    ''' </summary>
    Public Property SerialNumber() As String
        Get
            Return m_SerialNumber
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_SerialNumber, Value, "SerialNumber", True)
        End Set
    End Property
    Public Property Model() As String
        Get
            Return m_Model
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Model, Value, "Model", True)
        End Set
    End Property
    Public Property Make() As String
        Get
            Return m_Make
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_Make, Value, "Make", True)
        End Set
    End Property
    ''' <summary>
    ''' DescriptionBusiness is free text independent of TypeOfExposure and the occupancy ids.
    ''' </summary>
    Public Property DescriptionBusiness() As String
        Get
            Return m_DescriptionBusiness
        End Get
        Set(ByVal Value As String)
            SetFieldValue(Of String)(m_DescriptionBusiness, Value, "DescriptionBusiness", True)
        End Set
    End Property
    ''' <summary>
    ''' UsageId is a separate Integer key from UsageTypeId, and nothing here maps between them.
    ''' </summary>
    Public Property UsageId() As Integer
        Get
            Return m_UsageId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_UsageId, Value, "UsageId", True)
        End Set
    End Property
    ''' <summary>
    ''' LessorsLiabilityTypeId is an Integer key stored without validation.
    ''' </summary>
    Public Property LessorsLiabilityTypeId() As Integer
        Get
            Return m_LessorsLiabilityTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_LessorsLiabilityTypeId, Value, "LessorsLiabilityTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' The four Theft ids form two pairs, installation type and rate, each in Limited and Broad
    ''' forms. All four are set independently.
    ''' </summary>
    Public Property TheftLimitedInstallationTypeId() As Integer
        Get
            Return m_TheftLimitedInstallationTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TheftLimitedInstallationTypeId, Value, "TheftLimitedInstallationTypeId", True)
        End Set
    End Property
    Public Property TheftBroadInstallationTypeId() As Integer
        Get
            Return m_TheftBroadInstallationTypeId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TheftBroadInstallationTypeId, Value, "TheftBroadInstallationTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' TheftLimitedRateId and TheftBroadRateId are stored keys, not computed from the installation
    ''' type ids.
    ''' </summary>
    Public Property TheftLimitedRateId() As Integer
        Get
            Return m_TheftLimitedRateId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TheftLimitedRateId, Value, "TheftLimitedRateId", True)
        End Set
    End Property
    Public Property TheftBroadRateId() As Integer
        Get
            Return m_TheftBroadRateId
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(Of Integer)(m_TheftBroadRateId, Value, "TheftBroadRateId", True)
        End Set
    End Property

#End Region
#End Region
End Class
End Namespace
