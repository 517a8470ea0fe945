' Holds one flood-related record as text and InsDateTime values and turns it into a single
' fixed-width text line through ToString. Callers fill the properties, whose setters all go
' through the inherited SetFieldValue, and then call ToString, which trims, cuts and pads each
' value to a set width in a set order. The same fields are marked for data-contract serialization.
' Before a write, three callback methods switch blank strings and empty dates to Nothing so
' EmitDefaultValue:=False leaves them out. After a write and after a read, they switch them back
' to empty values, so the getters and ToString see empty values rather than Nothing.
Imports System.Runtime.Serialization
Imports Diamond.Common.Extensions
Imports Diamond.Common.Objects.Policy
Namespace Objects.ThirdParty
''' <summary>
''' Both attributes are present so the object works with DataContractSerializer, which reads the
''' DataMember-marked private fields below, and with formatters that rely on Serializable; the
''' OnSerializing, OnSerialized and OnDeserialized callbacks at the end of the class are honoured by
''' either.
''' </summary>
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"), Serializable>
Public Class CurrentCarrierFL01
    Inherits InsObject

  ''' <summary>
  ''' The constructor does nothing; every default comes from the field initializers, which a
  ''' data-contract deserializer does not run, so OnDeserializedMethod has to restore empty strings
  ''' itself.
  ''' </summary>
  Public Sub New()
  End Sub

#Region "Fields"
  ''' <summary>
  ''' The record code is fixed by this initializer and only exposed read-only; ToString writes it
  ''' first with no trimming, cutting or padding, so its length decides where every later column
  ''' starts (four characters here, putting the first padded column at position 5).
  ''' </summary>
  <DataMember(Name:="RecordCode", EmitDefaultValue:=False)>
  Private m_RecordCode As String = "FL01"

  ''' <summary>
  ''' String fields start as String.Empty rather than Nothing; the serialization callbacks turn
  ''' blanks into Nothing only for the length of a write and restore String.Empty afterwards,
  ''' keeping this starting state.
  ''' </summary>
  <DataMember(Name:="ContributingCompanyAMBestNumber", EmitDefaultValue:=False)>
  Private m_ContributingCompanyAMBestNumber As String = String.Empty

  <DataMember(Name:="PolicyNumber", EmitDefaultValue:=False)>
  Private m_PolicyNumber As String = String.Empty

  <DataMember(Name:="InsuranceType", EmitDefaultValue:=False)>
  Private m_InsuranceType As String = String.Empty

  ''' <summary>
  ''' Date fields are InsDateTime with no initializer; whether one is empty or Nothing is decided by
  ''' its own IsEmpty and IsNothing methods, which the callbacks consult, and ToString prints it
  ''' through its yyyyMMdd formatting.
  ''' </summary>
  <DataMember(Name:="ChangeEffectiveDate", EmitDefaultValue:=False)>
  Private m_ChangeEffectiveDate As InsDateTime

  <DataMember(Name:="PropertyIdentifier", EmitDefaultValue:=False)>
  Private m_PropertyIdentifier As String = String.Empty

  <DataMember(Name:="FloodRequired", EmitDefaultValue:=False)>
  Private m_FloodRequired As String = String.Empty

  <DataMember(Name:="RequiredAgency", EmitDefaultValue:=False)>
  Private m_RequiredAgency As String = String.Empty

  <DataMember(Name:="CommunityFIRMInformation", EmitDefaultValue:=False)>
  Private m_CommunityFIRMInformation As String = String.Empty

  <DataMember(Name:="NFIP", EmitDefaultValue:=False)>
  Private m_NFIP As String = String.Empty

  <DataMember(Name:="FloodZoneCurrent", EmitDefaultValue:=False)>
  Private m_FloodZoneCurrent As String = String.Empty

  <DataMember(Name:="FloodZoneRated", EmitDefaultValue:=False)>
  Private m_FloodZoneRated As String = String.Empty

  <DataMember(Name:="FloodPremiumIncrease", EmitDefaultValue:=False)>
  Private m_FloodPremiumIncrease As String = String.Empty

  <DataMember(Name:="FloodPremiumMaximum", EmitDefaultValue:=False)>
  Private m_FloodPremiumMaximum As String = String.Empty

  <DataMember(Name:="TypeOfNFIPProgram", EmitDefaultValue:=False)>
  Private m_TypeOfNFIPProgram As String = String.Empty

  <DataMember(Name:="CoastalBarrierOrProtected", EmitDefaultValue:=False)>
  Private m_CoastalBarrierOrProtected As String = String.Empty

  <DataMember(Name:="Grandfathered", EmitDefaultValue:=False)>
  Private m_Grandfathered As String = String.Empty

  <DataMember(Name:="BuiltInComplianceWithGrandfathering", EmitDefaultValue:=False)>
  Private m_BuiltInComplianceWithGrandfathering As String = String.Empty

  <DataMember(Name:="ContinuousCoverage", EmitDefaultValue:=False)>
  Private m_ContinuousCoverage As String = String.Empty

  <DataMember(Name:="PriorPolicyNumber", EmitDefaultValue:=False)>
  Private m_PriorPolicyNumber As String = String.Empty

  <DataMember(Name:="CommunityName", EmitDefaultValue:=False)>
  Private m_CommunityName As String = String.Empty

  <DataMember(Name:="CommunityNumber", EmitDefaultValue:=False)>
  Private m_CommunityNumber As String = String.Empty

  <DataMember(Name:="BuildingOwnedbyState", EmitDefaultValue:=False)>
  Private m_BuildingOwnedbyState As String = String.Empty

  <DataMember(Name:="BuildingLocatedOnFederalLand", EmitDefaultValue:=False)>
  Private m_BuildingLocatedOnFederalLand As String = String.Empty

  <DataMember(Name:="Building", EmitDefaultValue:=False)>
  Private m_Building As String = String.Empty

  <DataMember(Name:="Subgrade", EmitDefaultValue:=False)>
  Private m_Subgrade As String = String.Empty

  <DataMember(Name:="NumberOfStoriesOrBuildingType", EmitDefaultValue:=False)>
  Private m_NumberOfStoriesOrBuildingType As String = String.Empty

  <DataMember(Name:="NumberOfOccupancies", EmitDefaultValue:=False)>
  Private m_NumberOfOccupancies As String = String.Empty

  <DataMember(Name:="CondominiumFormOfOwnership", EmitDefaultValue:=False)>
  Private m_CondominiumFormOfOwnership As String = String.Empty

  <DataMember(Name:="CondoCoverage", EmitDefaultValue:=False)>
  Private m_CondoCoverage As String = String.Empty

  <DataMember(Name:="CondominiumTotalUnits", EmitDefaultValue:=False)>
  Private m_CondominiumTotalUnits As String = String.Empty

  <DataMember(Name:="EstimatedReplacementCost", EmitDefaultValue:=False)>
  Private m_EstimatedReplacementCost As String = String.Empty

  <DataMember(Name:="PrincipalResidence", EmitDefaultValue:=False)>
  Private m_PrincipalResidence As String = String.Empty

  <DataMember(Name:="BuildingInTheCourseOfConstruction", EmitDefaultValue:=False)>
  Private m_BuildingInTheCourseOfConstruction As String = String.Empty

  <DataMember(Name:="BuildingWalledAndRoofed", EmitDefaultValue:=False)>
  Private m_BuildingWalledAndRoofed As String = String.Empty

  <DataMember(Name:="BuildingOverWater", EmitDefaultValue:=False)>
  Private m_BuildingOverWater As String = String.Empty

  <DataMember(Name:="ElevatedBuilding", EmitDefaultValue:=False)>
  Private m_ElevatedBuilding As String = String.Empty

  <DataMember(Name:="BuildingUse", EmitDefaultValue:=False)>
  Private m_BuildingUse As String = String.Empty

  <DataMember(Name:="ManufacturedHomeTravelTrailer", EmitDefaultValue:=False)>
  Private m_ManufacturedHomeTravelTrailer As String = String.Empty

  <DataMember(Name:="ContentsLocation", EmitDefaultValue:=False)>
  Private m_ContentsLocation As String = String.Empty

  <DataMember(Name:="BuildingPermitDate", EmitDefaultValue:=False)>
  Private m_BuildingPermitDate As InsDateTime

  <DataMember(Name:="DateOfConstruction", EmitDefaultValue:=False)>
  Private m_DateOfConstruction As InsDateTime

  <DataMember(Name:="SubstantialImprovementDate", EmitDefaultValue:=False)>
  Private m_SubstantialImprovementDate As InsDateTime

  <DataMember(Name:="ManufacturedHomeTravelTrailerLocated", EmitDefaultValue:=False)>
  Private m_ManufacturedHomeTravelTrailerLocated As String = String.Empty

  <DataMember(Name:="DateOfConstructionOrPermanentPlacementForAbove", EmitDefaultValue:=False)>
  Private m_DateOfConstructionOrPermanentPlacementForAbove As InsDateTime

  <DataMember(Name:="PostFIRMConstruction", EmitDefaultValue:=False)>
  Private m_PostFIRMConstruction As String = String.Empty

  <DataMember(Name:="BuildingDiagramNumber", EmitDefaultValue:=False)>
  Private m_BuildingDiagramNumber As String = String.Empty

  <DataMember(Name:="LowestAdjacentGrade", EmitDefaultValue:=False)>
  Private m_LowestAdjacentGrade As String = String.Empty

  <DataMember(Name:="LowestFloorElevation", EmitDefaultValue:=False)>
  Private m_LowestFloorElevation As String = String.Empty

  <DataMember(Name:="BaseFloodElevation", EmitDefaultValue:=False)>
  Private m_BaseFloodElevation As String = String.Empty

  ''' <summary>
  ''' Field declaration order has no effect on the text record; only the append order in ToString
  ''' fixes column positions, and serialization matches members by their Name values.
  ''' </summary>
  <DataMember(Name:="ElevationDifference", EmitDefaultValue:=False)>
  Private m_ElevationDifference As String = String.Empty
#End Region

  ''' <summary>
  ''' Builds one record line by appending every value in a fixed order, each trimmed, cut to its
  ''' column width with Left, then padded to that width, with spaces on the right for left-aligned
  ''' columns or zeros on the left for right-aligned ones. Dates are formatted yyyyMMdd. With a
  ''' four-character record code and eight-character dates the data part is 299 characters, followed
  ''' by 700 spaces and CRLF, 1001 characters in all.
  ''' </summary>
  Public Overrides Function ToString() As String
    Dim myStringBuilder As New System.Text.StringBuilder

    myStringBuilder.Append(RecordCode)
    ' Every plain column follows this pattern: SafeValue, Trim, Left to the width, then pad. For a
    ' zero-padded column like this one, at positions 5-9, '42' becomes '00042', while '1234567' is
    ' cut by Left to its first five characters, '12345'.
    myStringBuilder.Append(Left(ContributingCompanyAMBestNumber.SafeValue.Trim, 5).PadLeft(5, "0"c))
    ' Space-padded columns keep text left-aligned: ' AB123 ' trims to 'AB123' and gains 15
    ' trailing spaces to fill positions 10-29. Left returns a shorter value whole, so PadRight
    ' alone brings it up to width.
    myStringBuilder.Append(Left(PolicyNumber.SafeValue.Trim, 20).PadRight(20, " "c))
    myStringBuilder.Append(Left(InsuranceType.SafeValue.Trim, 2).PadRight(2, " "c))
    ' The date goes through InsDateTime's own ToString with yyyyMMdd, then the VB Replace turns
    ' the exact text 18000101 into 00000000; any other formatted date passes through unchanged. No
    ' Left or Pad is applied, so this column, positions 32-39, stays eight wide only while the
    ' formatted text is eight characters.
    myStringBuilder.Append(Replace(ChangeEffectiveDate.ToString("yyyyMMdd"), "18000101", "00000000"))
    ' PropertyIdentifier (40-41), FloodRequired (42) and RequiredAgency (43-48) are all
    ' left-aligned and space-padded.
    myStringBuilder.Append(Left(PropertyIdentifier.SafeValue.Trim, 2).PadRight(2, " "c))
    myStringBuilder.Append(Left(FloodRequired.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(RequiredAgency.SafeValue.Trim, 6).PadRight(6, " "c))
    ' CommunityFIRMInformation fills positions 49-63 and is space-padded, while NFIP right after
    ' it is zero-padded to six characters at 64-69.
    myStringBuilder.Append(Left(CommunityFIRMInformation.SafeValue.Trim, 15).PadRight(15, " "c))
    myStringBuilder.Append(Left(NFIP.SafeValue.Trim, 6).PadLeft(6, "0"c))
    ' Both flood zone columns are eight wide and space-padded, at 70-77 and 78-85.
    myStringBuilder.Append(Left(FloodZoneCurrent.SafeValue.Trim, 8).PadRight(8, " "c))
    myStringBuilder.Append(Left(FloodZoneRated.SafeValue.Trim, 8).PadRight(8, " "c))
    ' Both premium columns are fifteen wide and zero-padded on the left (86-100 and 101-115), so
    ' '250' is written as twelve zeros followed by 250; a value typed with a decimal point or sign
    ' is copied as typed, since nothing here reformats the text.
    myStringBuilder.Append(Left(FloodPremiumIncrease.SafeValue.Trim, 15).PadLeft(15, "0"c))
    myStringBuilder.Append(Left(FloodPremiumMaximum.SafeValue.Trim, 15).PadLeft(15, "0"c))
    ' Positions 116-120 are five single-character columns; Left(...,1) keeps only the first
    ' character, so 'Yes' is written as 'Y' and an empty value as one space.
    myStringBuilder.Append(Left(TypeOfNFIPProgram.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(CoastalBarrierOrProtected.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(Grandfathered.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(BuiltInComplianceWithGrandfathering.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(ContinuousCoverage.SafeValue.Trim, 1).PadRight(1, " "c))
    ' PriorPolicyNumber uses the same twenty-wide space padding as PolicyNumber, at 121-140.
    myStringBuilder.Append(Left(PriorPolicyNumber.SafeValue.Trim, 20).PadRight(20, " "c))
    ' CommunityName is the widest column, fifty characters at 141-190, followed by CommunityNumber
    ' zero-padded to ten at 191-200.
    myStringBuilder.Append(Left(CommunityName.SafeValue.Trim, 50).PadRight(50, " "c))
    myStringBuilder.Append(Left(CommunityNumber.SafeValue.Trim, 10).PadLeft(10, "0"c))
    myStringBuilder.Append(Left(BuildingOwnedbyState.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(BuildingLocatedOnFederalLand.SafeValue.Trim, 1).PadRight(1, " "c))
    ' Single-character columns are not all padded alike: an empty Building or Subgrade is written
    ' as '0', while an empty BuildingOwnedbyState just above is written as a space, so each
    ' column's pad character must be kept when editing.
    myStringBuilder.Append(Left(Building.SafeValue.Trim, 1).PadLeft(1, "0"c))
    myStringBuilder.Append(Left(Subgrade.SafeValue.Trim, 1).PadLeft(1, "0"c))
    myStringBuilder.Append(Left(NumberOfStoriesOrBuildingType.SafeValue.Trim, 1).PadLeft(1, "0"c))
    ' NumberOfOccupancies (206-208) and CondominiumTotalUnits (211-213) are three-wide zero-padded
    ' columns, so '4' becomes '004'.
    myStringBuilder.Append(Left(NumberOfOccupancies.SafeValue.Trim, 3).PadLeft(3, "0"c))
    myStringBuilder.Append(Left(CondominiumFormOfOwnership.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(CondoCoverage.SafeValue.Trim, 1).PadLeft(1, "0"c))
    myStringBuilder.Append(Left(CondominiumTotalUnits.SafeValue.Trim, 3).PadLeft(3, "0"c))
    ' Replacement cost is written as nine zero-padded characters at 214-222, so '350000' becomes
    ' '000350000'; a longer value keeps only its first nine characters.
    myStringBuilder.Append(Left(EstimatedReplacementCost.SafeValue.Trim, 9).PadLeft(9, "0"c))
    ' Positions 223-230 are eight single-character columns, mixing space padding and zero padding
    ' as the lines show.
    myStringBuilder.Append(Left(PrincipalResidence.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(BuildingInTheCourseOfConstruction.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(BuildingWalledAndRoofed.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(BuildingOverWater.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(ElevatedBuilding.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(BuildingUse.SafeValue.Trim, 1).PadLeft(1, "0"c))
    myStringBuilder.Append(Left(ManufacturedHomeTravelTrailer.SafeValue.Trim, 1).PadRight(1, " "c))
    myStringBuilder.Append(Left(ContentsLocation.SafeValue.Trim, 1).PadLeft(1, "0"c))
    ' These three dates occupy 231-238, 239-246 and 247-254, each with the same 18000101-to-zeros
    ' substitution as ChangeEffectiveDate.
    myStringBuilder.Append(Replace(BuildingPermitDate.ToString("yyyyMMdd"), "18000101", "00000000"))
    myStringBuilder.Append(Replace(DateOfConstruction.ToString("yyyyMMdd"), "18000101", "00000000"))
    myStringBuilder.Append(Replace(SubstantialImprovementDate.ToString("yyyyMMdd"), "18000101", "00000000"))
    myStringBuilder.Append(Left(ManufacturedHomeTravelTrailerLocated.SafeValue.Trim, 1).PadLeft(1, "0"c))
    ' This date fills 256-263, after the one-character zero-padded column at 255, and
    ' PostFIRMConstruction follows at 264.
    myStringBuilder.Append(Replace(DateOfConstructionOrPermanentPlacementForAbove.ToString("yyyyMMdd"), "18000101", "00000000"))
    myStringBuilder.Append(Left(PostFIRMConstruction.SafeValue.Trim, 1).PadRight(1, " "c))
    ' The last five columns are zero-padded: two ten-wide values at 265-274 and 275-284 and three
    ' five-wide values at 285-299; an elevation of '12.5' becomes '012.5'.
    myStringBuilder.Append(Left(BuildingDiagramNumber.SafeValue.Trim, 10).PadLeft(10, "0"c))
    myStringBuilder.Append(Left(LowestAdjacentGrade.SafeValue.Trim, 10).PadLeft(10, "0"c))
    myStringBuilder.Append(Left(LowestFloorElevation.SafeValue.Trim, 5).PadLeft(5, "0"c))
    myStringBuilder.Append(Left(BaseFloodElevation.SafeValue.Trim, 5).PadLeft(5, "0"c))
    myStringBuilder.Append(Left(ElevationDifference.SafeValue.Trim, 5).PadLeft(5, "0"c))
    ' A block of 700 spaces and a carriage return plus line feed close the record, so with 299
    ' data characters each line is 999 characters plus CRLF, and records can be joined by plain
    ' concatenation of ToString results.
    myStringBuilder.Append(Space(700) & Chr(13) & Chr(10))

    Return myStringBuilder.ToString
  End Function


#Region "Properties"
  ''' <summary>
  ''' Read-only with no setter and no SetFieldValue call, so the value comes only from the field
  ''' initializer or from deserialization writing the field directly.
  ''' </summary>
  Public ReadOnly Property RecordCode() As String
    Get
      Return m_RecordCode
    End Get
  End Property

  ''' <summary>
  ''' Each settable property stores through the inherited SetFieldValue rather than assigning
  ''' directly. It passes the backing field, the new value, its own name as a string literal, and
  ''' True. New properties should copy this form, and a rename should change the literal along with
  ''' the property name.
  ''' </summary>
  Public Property ContributingCompanyAMBestNumber() As String
    Get
      Return m_ContributingCompanyAMBestNumber
    End Get
    Set(value As String)
      SetFieldValue(m_ContributingCompanyAMBestNumber, value, "ContributingCompanyAMBestNumber", True)
    End Set
  End Property

  Public Property PolicyNumber() As String
    Get
      Return m_PolicyNumber
    End Get
    Set(value As String)
      SetFieldValue(m_PolicyNumber, value, "PolicyNumber", True)
    End Set
  End Property

  Public Property InsuranceType() As String
    Get
      Return m_InsuranceType
    End Get
    Set(value As String)
      SetFieldValue(m_InsuranceType, value, "InsuranceType", True)
    End Set
  End Property

  ''' <summary>
  ''' Date properties take and return InsDateTime; ToString does the formatting itself, so callers
  ''' set a date value here rather than preformatted text.
  ''' </summary>
  Public Property ChangeEffectiveDate() As InsDateTime
    Get
      Return m_ChangeEffectiveDate
    End Get
    Set(value As InsDateTime)
      SetFieldValue(m_ChangeEffectiveDate, value, "ChangeEffectiveDate", True)
    End Set
  End Property

  Public Property PropertyIdentifier() As String
    Get
      Return m_PropertyIdentifier
    End Get
    Set(value As String)
      SetFieldValue(m_PropertyIdentifier, value, "PropertyIdentifier", True)
    End Set
  End Property

  Public Property FloodRequired() As String
    Get
      Return m_FloodRequired
    End Get
    Set(value As String)
      SetFieldValue(m_FloodRequired, value, "FloodRequired", True)
    End Set
  End Property

  Public Property RequiredAgency() As String
    Get
      Return m_RequiredAgency
    End Get
    Set(value As String)
      SetFieldValue(m_RequiredAgency, value, "RequiredAgency", True)
    End Set
  End Property

  Public Property CommunityFIRMInformation() As String
    Get
      Return m_CommunityFIRMInformation
    End Get
    Set(value As String)
      SetFieldValue(m_CommunityFIRMInformation, value, "CommunityFIRMInformation", True)
    End Set
  End Property

  Public Property NFIP() As String
    Get
      Return m_NFIP
    End Get
    Set(value As String)
      SetFieldValue(m_NFIP, value, "NFIP", True)
    End Set
  End Property

  Public Property FloodZoneCurrent() As String
    Get
      Return m_FloodZoneCurrent
    End Get
    Set(value As String)
      SetFieldValue(m_FloodZoneCurrent, value, "FloodZoneCurrent", True)
    End Set
  End Property

  Public Property FloodZoneRated() As String
    Get
      Return m_FloodZoneRated
    End Get
    Set(value As String)
      SetFieldValue(m_FloodZoneRated, value, "FloodZoneRated", True)
    End Set
  End Property

  ''' <summary>
  ''' The premium amounts are held as text, not numbers; ToString only trims, cuts and zero-pads
  ''' them, so any formatting a caller puts in the string reaches the record as is.
  ''' </summary>
  Public Property FloodPremiumIncrease() As String
    Get
      Return m_FloodPremiumIncrease
    End Get
    Set(value As String)
      SetFieldValue(m_FloodPremiumIncrease, value, "FloodPremiumIncrease", True)
    End Set
  End Property

  Public Property FloodPremiumMaximum() As String
    Get
      Return m_FloodPremiumMaximum
    End Get
    Set(value As String)
      SetFieldValue(m_FloodPremiumMaximum, value, "FloodPremiumMaximum", True)
    End Set
  End Property

  Public Property TypeOfNFIPProgram() As String
    Get
      Return m_TypeOfNFIPProgram
    End Get
    Set(value As String)
      SetFieldValue(m_TypeOfNFIPProgram, value, "TypeOfNFIPProgram", True)
    End Set
  End Property

  Public Property CoastalBarrierOrProtected() As String
    Get
      Return m_CoastalBarrierOrProtected
    End Get
    Set(value As String)
      SetFieldValue(m_CoastalBarrierOrProtected, value, "CoastalBarrierOrProtected", True)
    End Set
  End Property

  Public Property Grandfathered() As String
    Get
      Return m_Grandfathered
    End Get
    Set(value As String)
      SetFieldValue(m_Grandfathered, value, "Grandfathered", True)
    End Set
  End Property

  Public Property BuiltInComplianceWithGrandfathering() As String
    Get
      Return m_BuiltInComplianceWithGrandfathering
    End Get
    Set(value As String)
      SetFieldValue(m_BuiltInComplianceWithGrandfathering, value, "BuiltInComplianceWithGrandfathering", True)
    End Set
  End Property

  Public Property ContinuousCoverage() As String
    Get
      Return m_ContinuousCoverage
    End Get
    Set(value As String)
      SetFieldValue(m_ContinuousCoverage, value, "ContinuousCoverage", True)
    End Set
  End Property

  Public Property PriorPolicyNumber() As String
    Get
      Return m_PriorPolicyNumber
    End Get
    Set(value As String)
      SetFieldValue(m_PriorPolicyNumber, value, "PriorPolicyNumber", True)
    End Set
  End Property

  Public Property CommunityName() As String
    Get
      Return m_CommunityName
    End Get
    Set(value As String)
      SetFieldValue(m_CommunityName, value, "CommunityName", True)
    End Set
  End Property

  Public Property CommunityNumber() As String
    Get
      Return m_CommunityNumber
    End Get
    Set(value As String)
      SetFieldValue(m_CommunityNumber, value, "CommunityNumber", True)
    End Set
  End Property

  Public Property BuildingOwnedbyState() As String
    Get
      Return m_BuildingOwnedbyState
    End Get
    Set(value As String)
      SetFieldValue(m_BuildingOwnedbyState, value, "BuildingOwnedbyState", True)
    End Set
  End Property

  Public Property BuildingLocatedOnFederalLand() As String
    Get
      Return m_BuildingLocatedOnFederalLand
    End Get
    Set(value As String)
      SetFieldValue(m_BuildingLocatedOnFederalLand, value, "BuildingLocatedOnFederalLand", True)
    End Set
  End Property

  Public Property Building() As String
    Get
      Return m_Building
    End Get
    Set(value As String)
      SetFieldValue(m_Building, value, "Building", True)
    End Set
  End Property

  Public Property Subgrade() As String
    Get
      Return m_Subgrade
    End Get
    Set(value As String)
      SetFieldValue(m_Subgrade, value, "Subgrade", True)
    End Set
  End Property

  Public Property NumberOfStoriesOrBuildingType() As String
    Get
      Return m_NumberOfStoriesOrBuildingType
    End Get
    Set(value As String)
      SetFieldValue(m_NumberOfStoriesOrBuildingType, value, "NumberOfStoriesOrBuildingType", True)
    End Set
  End Property

  Public Property NumberOfOccupancies() As String
    Get
      Return m_NumberOfOccupancies
    End Get
    Set(value As String)
      SetFieldValue(m_NumberOfOccupancies, value, "NumberOfOccupancies", True)
    End Set
  End Property

  Public Property CondominiumFormOfOwnership() As String
    Get
      Return m_CondominiumFormOfOwnership
    End Get
    Set(value As String)
      SetFieldValue(m_CondominiumFormOfOwnership, value, "CondominiumFormOfOwnership", True)
    End Set
  End Property

  Public Property CondoCoverage() As String
    Get
      Return m_CondoCoverage
    End Get
    Set(value As String)
      SetFieldValue(m_CondoCoverage, value, "CondoCoverage", True)
    End Set
  End Property

  Public Property CondominiumTotalUnits() As String
    Get
      Return m_CondominiumTotalUnits
    End Get
    Set(value As String)
      SetFieldValue(m_CondominiumTotalUnits, value, "CondominiumTotalUnits", True)
    End Set
  End Property

  Public Property EstimatedReplacementCost() As String
    Get
      Return m_EstimatedReplacementCost
    End Get
    Set(value As String)
      SetFieldValue(m_EstimatedReplacementCost, value, "EstimatedReplacementCost", True)
    End Set
  End Property

  Public Property PrincipalResidence() As String
    Get
      Return m_PrincipalResidence
    End Get
    Set(value As String)
      SetFieldValue(m_PrincipalResidence, value, "PrincipalResidence", True)
    End Set
  End Property

  Public Property BuildingInTheCourseOfConstruction() As String
    Get
      Return m_BuildingInTheCourseOfConstruction
    End Get
    Set(value As String)
      SetFieldValue(m_BuildingInTheCourseOfConstruction, value, "BuildingInTheCourseOfConstruction", True)
    End Set
  End Property

  Public Property BuildingWalledAndRoofed() As String
    Get
      Return m_BuildingWalledAndRoofed
    End Get
    Set(value As String)
      SetFieldValue(m_BuildingWalledAndRoofed, value, "BuildingWalledAndRoofed", True)
    End Set
  End Property

  Public Property BuildingOverWater() As String
    Get
      Return m_BuildingOverWater
    End Get
    Set(value As String)
      SetFieldValue(m_BuildingOverWater, value, "BuildingOverWater", True)
    End Set
  End Property

  Public Property ElevatedBuilding() As String
    Get
      Return m_ElevatedBuilding
    End Get
    Set(value As String)
      SetFieldValue(m_ElevatedBuilding, value, "ElevatedBuilding", True)
    End Set
  End Property

  Public Property BuildingUse() As String
    Get
      Return m_BuildingUse
    End Get
    Set(value As String)
      SetFieldValue(m_BuildingUse, value, "BuildingUse", True)
    End Set
  End Property

  Public Property ManufacturedHomeTravelTrailer() As String
    Get
      Return m_ManufacturedHomeTravelTrailer
    End Get
    Set(value As String)
      SetFieldValue(m_ManufacturedHomeTravelTrailer, value, "ManufacturedHomeTravelTrailer", True)
    End Set
  End Property

  Public Property ContentsLocation() As String
    Get
      Return m_ContentsLocation
    End Get
    Set(value As String)
      SetFieldValue(m_ContentsLocation, value, "ContentsLocation", True)
    End Set
  End Property

  Public Property BuildingPermitDate() As InsDateTime
    Get
      Return m_BuildingPermitDate
    End Get
    Set(value As InsDateTime)
      SetFieldValue(m_BuildingPermitDate, value, "BuildingPermitDate", True)
    End Set
  End Property

  Public Property DateOfConstruction() As InsDateTime
    Get
      Return m_DateOfConstruction
    End Get
    Set(value As InsDateTime)
      SetFieldValue(m_DateOfConstruction, value, "DateOfConstruction", True)
    End Set
  End Property

  Public Property SubstantialImprovementDate() As InsDateTime
    Get
      Return m_SubstantialImprovementDate
    End Get
    Set(value As InsDateTime)
      SetFieldValue(m_SubstantialImprovementDate, value, "SubstantialImprovementDate", True)
    End Set
  End Property

  Public Property ManufacturedHomeTravelTrailerLocated() As String
    Get
      Return m_ManufacturedHomeTravelTrailerLocated
    End Get
    Set(value As String)
      SetFieldValue(m_ManufacturedHomeTravelTrailerLocated, value, "ManufacturedHomeTravelTrailerLocated", True)
    End Set
  End Property

  Public Property DateOfConstructionOrPermanentPlacementForAbove() As InsDateTime
    Get
      Return m_DateOfConstructionOrPermanentPlacementForAbove
    End Get
    Set(value As InsDateTime)
      SetFieldValue(m_DateOfConstructionOrPermanentPlacementForAbove, value, "DateOfConstructionOrPermanentPlacementForAbove", True)
    End Set
  End Property

  Public Property PostFIRMConstruction() As String
    Get
      Return m_PostFIRMConstruction
    End Get
    Set(value As String)
      SetFieldValue(m_PostFIRMConstruction, value, "PostFIRMConstruction", True)
    End Set
  End Property

  Public Property BuildingDiagramNumber() As String
    Get
      Return m_BuildingDiagramNumber
    End Get
    Set(value As String)
      SetFieldValue(m_BuildingDiagramNumber, value, "BuildingDiagramNumber", True)
    End Set
  End Property

  Public Property LowestAdjacentGrade() As String
    Get
      Return m_LowestAdjacentGrade
    End Get
    Set(value As String)
      SetFieldValue(m_LowestAdjacentGrade, value, "LowestAdjacentGrade", True)
    End Set
  End Property

  ''' <summary>
  ''' Elevation values are also text, written into five-wide zero-padded columns, so only their
  ''' first five characters survive.
  ''' </summary>
  Public Property LowestFloorElevation() As String
    Get
      Return m_LowestFloorElevation
    End Get
    Set(value As String)
      SetFieldValue(m_LowestFloorElevation, value, "LowestFloorElevation", True)
    End Set
  End Property

  Public Property BaseFloodElevation() As String
    Get
      Return m_BaseFloodElevation
    End Get
    Set(value As String)
      SetFieldValue(m_BaseFloodElevation, value, "BaseFloodElevation", True)
    End Set
  End Property

  Public Property ElevationDifference() As String
    Get
      Return m_ElevationDifference
    End Get
    Set(value As String)
      SetFieldValue(m_ElevationDifference, value, "ElevationDifference", True)
    End Set
  End Property

#End Region

#Region " Serialization Handling "

  ''' <summary>
  ''' Runs just before the object is written. Setting blank strings to Nothing makes them equal to
  ''' their type default, so EmitDefaultValue:=False leaves them out of the output instead of
  ''' writing empty elements.
  ''' </summary>
  <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
    ' String.IsNullOrWhiteSpace also catches values such as '   '. They are dropped too, and after
    ' OnSerializedMethod they come back as String.Empty, not as the original spaces. ToString's
    ' Trim makes the text record identical either way.
    If String.IsNullOrWhiteSpace(m_ContributingCompanyAMBestNumber) Then m_ContributingCompanyAMBestNumber = Nothing
    If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
    If String.IsNullOrWhiteSpace(m_InsuranceType) Then m_InsuranceType = Nothing
    If String.IsNullOrWhiteSpace(m_PropertyIdentifier) Then m_PropertyIdentifier = Nothing
    If String.IsNullOrWhiteSpace(m_FloodRequired) Then m_FloodRequired = Nothing
    If String.IsNullOrWhiteSpace(m_RequiredAgency) Then m_RequiredAgency = Nothing
    If String.IsNullOrWhiteSpace(m_CommunityFIRMInformation) Then m_CommunityFIRMInformation = Nothing
    If String.IsNullOrWhiteSpace(m_NFIP) Then m_NFIP = Nothing
    If String.IsNullOrWhiteSpace(m_FloodZoneCurrent) Then m_FloodZoneCurrent = Nothing
    If String.IsNullOrWhiteSpace(m_FloodZoneRated) Then m_FloodZoneRated = Nothing
    If String.IsNullOrWhiteSpace(m_FloodPremiumIncrease) Then m_FloodPremiumIncrease = Nothing
    If String.IsNullOrWhiteSpace(m_FloodPremiumMaximum) Then m_FloodPremiumMaximum = Nothing
    If String.IsNullOrWhiteSpace(m_TypeOfNFIPProgram) Then m_TypeOfNFIPProgram = Nothing
    If String.IsNullOrWhiteSpace(m_CoastalBarrierOrProtected) Then m_CoastalBarrierOrProtected = Nothing
    If String.IsNullOrWhiteSpace(m_Grandfathered) Then m_Grandfathered = Nothing
    If String.IsNullOrWhiteSpace(m_BuiltInComplianceWithGrandfathering) Then m_BuiltInComplianceWithGrandfathering = Nothing
    If String.IsNullOrWhiteSpace(m_ContinuousCoverage) Then m_ContinuousCoverage = Nothing
    If String.IsNullOrWhiteSpace(m_PriorPolicyNumber) Then m_PriorPolicyNumber = Nothing
    If String.IsNullOrWhiteSpace(m_CommunityName) Then m_CommunityName = Nothing
    If String.IsNullOrWhiteSpace(m_CommunityNumber) Then m_CommunityNumber = Nothing
    If String.IsNullOrWhiteSpace(m_BuildingOwnedbyState) Then m_BuildingOwnedbyState = Nothing
    If String.IsNullOrWhiteSpace(m_BuildingLocatedOnFederalLand) Then m_BuildingLocatedOnFederalLand = Nothing
    If String.IsNullOrWhiteSpace(m_Building) Then m_Building = Nothing
    If String.IsNullOrWhiteSpace(m_Subgrade) Then m_Subgrade = Nothing
    If String.IsNullOrWhiteSpace(m_NumberOfStoriesOrBuildingType) Then m_NumberOfStoriesOrBuildingType = Nothing
    If String.IsNullOrWhiteSpace(m_NumberOfOccupancies) Then m_NumberOfOccupancies = Nothing
    If String.IsNullOrWhiteSpace(m_CondominiumFormOfOwnership) Then m_CondominiumFormOfOwnership = Nothing
    If String.IsNullOrWhiteSpace(m_CondoCoverage) Then m_CondoCoverage = Nothing
    If String.IsNullOrWhiteSpace(m_CondominiumTotalUnits) Then m_CondominiumTotalUnits = Nothing
    If String.IsNullOrWhiteSpace(m_EstimatedReplacementCost) Then m_EstimatedReplacementCost = Nothing
    If String.IsNullOrWhiteSpace(m_PrincipalResidence) Then m_PrincipalResidence = Nothing
    If String.IsNullOrWhiteSpace(m_BuildingInTheCourseOfConstruction) Then m_BuildingInTheCourseOfConstruction = Nothing
    If String.IsNullOrWhiteSpace(m_BuildingWalledAndRoofed) Then m_BuildingWalledAndRoofed = Nothing
    If String.IsNullOrWhiteSpace(m_BuildingOverWater) Then m_BuildingOverWater = Nothing
    If String.IsNullOrWhiteSpace(m_ElevatedBuilding) Then m_ElevatedBuilding = Nothing
    If String.IsNullOrWhiteSpace(m_BuildingUse) Then m_BuildingUse = Nothing
    If String.IsNullOrWhiteSpace(m_ManufacturedHomeTravelTrailer) Then m_ManufacturedHomeTravelTrailer = Nothing
    If String.IsNullOrWhiteSpace(m_ContentsLocation) Then m_ContentsLocation = Nothing
    If String.IsNullOrWhiteSpace(m_ManufacturedHomeTravelTrailerLocated) Then m_ManufacturedHomeTravelTrailerLocated = Nothing
    If String.IsNullOrWhiteSpace(m_PostFIRMConstruction) Then m_PostFIRMConstruction = Nothing
    If String.IsNullOrWhiteSpace(m_BuildingDiagramNumber) Then m_BuildingDiagramNumber = Nothing
    If String.IsNullOrWhiteSpace(m_LowestAdjacentGrade) Then m_LowestAdjacentGrade = Nothing
    If String.IsNullOrWhiteSpace(m_LowestFloorElevation) Then m_LowestFloorElevation = Nothing
    If String.IsNullOrWhiteSpace(m_BaseFloodElevation) Then m_BaseFloodElevation = Nothing
    If String.IsNullOrWhiteSpace(m_ElevationDifference) Then m_ElevationDifference = Nothing
    ' Dates that report IsEmpty are moved to their Nothing state through InsDateTime's own
    ' methods, so they too can be left out of the output.
    If m_ChangeEffectiveDate.IsEmpty() Then m_ChangeEffectiveDate.SetToNothing()
    If m_BuildingPermitDate.IsEmpty() Then m_BuildingPermitDate.SetToNothing()
    If m_DateOfConstruction.IsEmpty() Then m_DateOfConstruction.SetToNothing()
    If m_SubstantialImprovementDate.IsEmpty() Then m_SubstantialImprovementDate.SetToNothing()
    If m_DateOfConstructionOrPermanentPlacementForAbove.IsEmpty() Then m_DateOfConstructionOrPermanentPlacementForAbove.SetToNothing()

  End Sub

  ''' <summary>
  ''' Runs after the write finishes and reverses the previous method so the same instance can go on
  ''' being used: each string field that is Nothing, whether blanked just before the write or
  ''' already Nothing, becomes String.Empty.
  ''' </summary>
  <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
    If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
    If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
    If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
    If m_PropertyIdentifier Is Nothing Then m_PropertyIdentifier = String.Empty
    If m_FloodRequired Is Nothing Then m_FloodRequired = String.Empty
    If m_RequiredAgency Is Nothing Then m_RequiredAgency = String.Empty
    If m_CommunityFIRMInformation Is Nothing Then m_CommunityFIRMInformation = String.Empty
    If m_NFIP Is Nothing Then m_NFIP = String.Empty
    If m_FloodZoneCurrent Is Nothing Then m_FloodZoneCurrent = String.Empty
    If m_FloodZoneRated Is Nothing Then m_FloodZoneRated = String.Empty
    If m_FloodPremiumIncrease Is Nothing Then m_FloodPremiumIncrease = String.Empty
    If m_FloodPremiumMaximum Is Nothing Then m_FloodPremiumMaximum = String.Empty
    If m_TypeOfNFIPProgram Is Nothing Then m_TypeOfNFIPProgram = String.Empty
    If m_CoastalBarrierOrProtected Is Nothing Then m_CoastalBarrierOrProtected = String.Empty
    If m_Grandfathered Is Nothing Then m_Grandfathered = String.Empty
    If m_BuiltInComplianceWithGrandfathering Is Nothing Then m_BuiltInComplianceWithGrandfathering = String.Empty
    If m_ContinuousCoverage Is Nothing Then m_ContinuousCoverage = String.Empty
    If m_PriorPolicyNumber Is Nothing Then m_PriorPolicyNumber = String.Empty
    If m_CommunityName Is Nothing Then m_CommunityName = String.Empty
    If m_CommunityNumber Is Nothing Then m_CommunityNumber = String.Empty
    If m_BuildingOwnedbyState Is Nothing Then m_BuildingOwnedbyState = String.Empty
    If m_BuildingLocatedOnFederalLand Is Nothing Then m_BuildingLocatedOnFederalLand = String.Empty
    If m_Building Is Nothing Then m_Building = String.Empty
    If m_Subgrade Is Nothing Then m_Subgrade = String.Empty
    If m_NumberOfStoriesOrBuildingType Is Nothing Then m_NumberOfStoriesOrBuildingType = String.Empty
    If m_NumberOfOccupancies Is Nothing Then m_NumberOfOccupancies = String.Empty
    If m_CondominiumFormOfOwnership Is Nothing Then m_CondominiumFormOfOwnership = String.Empty
    If m_CondoCoverage Is Nothing Then m_CondoCoverage = String.Empty
    If m_CondominiumTotalUnits Is Nothing Then m_CondominiumTotalUnits = String.Empty
    If m_EstimatedReplacementCost Is Nothing Then m_EstimatedReplacementCost = String.Empty
    If m_PrincipalResidence Is Nothing Then m_PrincipalResidence = String.Empty
    If m_BuildingInTheCourseOfConstruction Is Nothing Then m_BuildingInTheCourseOfConstruction = String.Empty
    If m_BuildingWalledAndRoofed Is Nothing Then m_BuildingWalledAndRoofed = String.Empty
    If m_BuildingOverWater Is Nothing Then m_BuildingOverWater = String.Empty
    If m_ElevatedBuilding Is Nothing Then m_ElevatedBuilding = String.Empty
    If m_BuildingUse Is Nothing Then m_BuildingUse = String.Empty
    If m_ManufacturedHomeTravelTrailer Is Nothing Then m_ManufacturedHomeTravelTrailer = String.Empty
    If m_ContentsLocation Is Nothing Then m_ContentsLocation = String.Empty
    If m_ManufacturedHomeTravelTrailerLocated Is Nothing Then m_ManufacturedHomeTravelTrailerLocated = String.Empty
    If m_PostFIRMConstruction Is Nothing Then m_PostFIRMConstruction = String.Empty
    If m_BuildingDiagramNumber Is Nothing Then m_BuildingDiagramNumber = String.Empty
    If m_LowestAdjacentGrade Is Nothing Then m_LowestAdjacentGrade = String.Empty
    If m_LowestFloorElevation Is Nothing Then m_LowestFloorElevation = String.Empty
    If m_BaseFloodElevation Is Nothing Then m_BaseFloodElevation = String.Empty
    If m_ElevationDifference Is Nothing Then m_ElevationDifference = String.Empty
    ' Dates left in the Nothing state are returned to empty with SetToEmpty, the counterpart of
    ' the switch made before the write.
    If m_ChangeEffectiveDate.IsNothing() Then m_ChangeEffectiveDate.SetToEmpty()
    If m_BuildingPermitDate.IsNothing() Then m_BuildingPermitDate.SetToEmpty()
    If m_DateOfConstruction.IsNothing() Then m_DateOfConstruction.SetToEmpty()
    If m_SubstantialImprovementDate.IsNothing() Then m_SubstantialImprovementDate.SetToEmpty()
    If m_DateOfConstructionOrPermanentPlacementForAbove.IsNothing() Then m_DateOfConstructionOrPermanentPlacementForAbove.SetToEmpty()
  End Sub

  ''' <summary>
  ''' Runs after reading. Members missing from the input, which is what EmitDefaultValue:=False
  ''' produces for blank values, stay Nothing because the serializer neither calls the constructor
  ''' nor runs field initializers. This restores the empty defaults a new instance gets.
  ''' </summary>
  <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
    ' This list matches OnSerializedMethod and, for the strings, OnSerializingMethod; a new string
    ' or date field has to be added to all three callback methods to get the same blank handling
    ' on write and read.
    If m_ContributingCompanyAMBestNumber Is Nothing Then m_ContributingCompanyAMBestNumber = String.Empty
    If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
    If m_InsuranceType Is Nothing Then m_InsuranceType = String.Empty
    If m_PropertyIdentifier Is Nothing Then m_PropertyIdentifier = String.Empty
    If m_FloodRequired Is Nothing Then m_FloodRequired = String.Empty
    If m_RequiredAgency Is Nothing Then m_RequiredAgency = String.Empty
    If m_CommunityFIRMInformation Is Nothing Then m_CommunityFIRMInformation = String.Empty
    If m_NFIP Is Nothing Then m_NFIP = String.Empty
    If m_FloodZoneCurrent Is Nothing Then m_FloodZoneCurrent = String.Empty
    If m_FloodZoneRated Is Nothing Then m_FloodZoneRated = String.Empty
    If m_FloodPremiumIncrease Is Nothing Then m_FloodPremiumIncrease = String.Empty
    If m_FloodPremiumMaximum Is Nothing Then m_FloodPremiumMaximum = String.Empty
    If m_TypeOfNFIPProgram Is Nothing Then m_TypeOfNFIPProgram = String.Empty
    If m_CoastalBarrierOrProtected Is Nothing Then m_CoastalBarrierOrProtected = String.Empty
    If m_Grandfathered Is Nothing Then m_Grandfathered = String.Empty
    If m_BuiltInComplianceWithGrandfathering Is Nothing Then m_BuiltInComplianceWithGrandfathering = String.Empty
    If m_ContinuousCoverage Is Nothing Then m_ContinuousCoverage = String.Empty
    If m_PriorPolicyNumber Is Nothing Then m_PriorPolicyNumber = String.Empty
    If m_CommunityName Is Nothing Then m_CommunityName = String.Empty
    If m_CommunityNumber Is Nothing Then m_CommunityNumber = String.Empty
    If m_BuildingOwnedbyState Is Nothing Then m_BuildingOwnedbyState = String.Empty
    If m_BuildingLocatedOnFederalLand Is Nothing Then m_BuildingLocatedOnFederalLand = String.Empty
    If m_Building Is Nothing Then m_Building = String.Empty
    If m_Subgrade Is Nothing Then m_Subgrade = String.Empty
    If m_NumberOfStoriesOrBuildingType Is Nothing Then m_NumberOfStoriesOrBuildingType = String.Empty
    If m_NumberOfOccupancies Is Nothing Then m_NumberOfOccupancies = String.Empty
    If m_CondominiumFormOfOwnership Is Nothing Then m_CondominiumFormOfOwnership = String.Empty
    If m_CondoCoverage Is Nothing Then m_CondoCoverage = String.Empty
    If m_CondominiumTotalUnits Is Nothing Then m_CondominiumTotalUnits = String.Empty
    If m_EstimatedReplacementCost Is Nothing Then m_EstimatedReplacementCost = String.Empty
    If m_PrincipalResidence Is Nothing Then m_PrincipalResidence = String.Empty
    If m_BuildingInTheCourseOfConstruction Is Nothing Then m_BuildingInTheCourseOfConstruction = String.Empty
    If m_BuildingWalledAndRoofed Is Nothing Then m_BuildingWalledAndRoofed = String.Empty
    If m_BuildingOverWater Is Nothing Then m_BuildingOverWater = String.Empty
    If m_ElevatedBuilding Is Nothing Then m_ElevatedBuilding = String.Empty
    If m_BuildingUse Is Nothing Then m_BuildingUse = String.Empty
    If m_ManufacturedHomeTravelTrailer Is Nothing Then m_ManufacturedHomeTravelTrailer = String.Empty
    If m_ContentsLocation Is Nothing Then m_ContentsLocation = String.Empty
    If m_ManufacturedHomeTravelTrailerLocated Is Nothing Then m_ManufacturedHomeTravelTrailerLocated = String.Empty
    If m_PostFIRMConstruction Is Nothing Then m_PostFIRMConstruction = String.Empty
    If m_BuildingDiagramNumber Is Nothing Then m_BuildingDiagramNumber = String.Empty
    If m_LowestAdjacentGrade Is Nothing Then m_LowestAdjacentGrade = String.Empty
    If m_LowestFloorElevation Is Nothing Then m_LowestFloorElevation = String.Empty
    If m_BaseFloodElevation Is Nothing Then m_BaseFloodElevation = String.Empty
    If m_ElevationDifference Is Nothing Then m_ElevationDifference = String.Empty
    ' Dates missing from the input are likewise brought from Nothing to empty, matching what a
    ' newly constructed instance reports.
    If m_ChangeEffectiveDate.IsNothing() Then m_ChangeEffectiveDate.SetToEmpty()
    If m_BuildingPermitDate.IsNothing() Then m_BuildingPermitDate.SetToEmpty()
    If m_DateOfConstruction.IsNothing() Then m_DateOfConstruction.SetToEmpty()
    If m_SubstantialImprovementDate.IsNothing() Then m_SubstantialImprovementDate.SetToEmpty()
    If m_DateOfConstructionOrPermanentPlacementForAbove.IsNothing() Then m_DateOfConstructionOrPermanentPlacementForAbove.SetToEmpty()
  End Sub
#End Region
End Class
End Namespace
