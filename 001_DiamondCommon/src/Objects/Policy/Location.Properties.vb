' Holds the data for one insured location on a policy: identity numbers, premiums, fire
' protection, construction, farm-type flags and mobile-home details, plus the interface members
' that let shared coverage, display and package code work with it. Every property setter writes
' through the inherited SetFieldValue, passing the backing field, the new value, a literal name
' string and True, rather than assigning the field directly. The two IdValue numbers, UnitNum and
' PackageUnitNum, are created on first read if they are Nothing, so callers never get Nothing from
' them. DisplayText and UIDisplayName build labels from DisplayNum, Address and UnitNum, and
' GetCoverageCodeIds hands the Coverages collection to a shared helper.
Imports Diamond.Common.Objects.Interfaces
Imports System.Text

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
        ''' Assigns the backing fields directly, not through the SetFieldValue path the property
        ''' setters use, so a new Location starts from these values without going through that path.
        ''' </summary>
        Public Sub New()
            ' A fresh IdValue is created here, and the UnitNum getter also recreates one whenever
            ' the field is Nothing, so the location number is never Nothing when read.
            m_LocationNum = New IdValue()
            ' Each string field is set to String.Empty rather than left as Nothing, so callers can
            ' call string methods on the values read back without a Nothing check.
            m_FarmTypeOtherDescription = String.Empty
            m_FireDistrictName = String.Empty
            m_FireProtectionArea = String.Empty
            m_ExtendedPropertiesXML = String.Empty
            m_HouseKeepingCondition = String.Empty
            m_LegalDescription = String.Empty
            m_MobileHomeMake = String.Empty
            m_MobileHomeModel = String.Empty
            m_MobileHomeVIN = String.Empty
            m_OilTankLocation = String.Empty
            m_PrimaryHeatingTypeOtherDescription = String.Empty
            m_RctValue = String.Empty
            m_RoofTypeDescription = String.Empty
            m_SecondaryHeatingTypeOtherDescription = String.Empty
            m_ShoreDistance = String.Empty
            m_SinkHoleIndex = String.Empty
            m_TypeOfExposure = String.Empty
            m_LinkNumber = String.Empty
            m_IndividualRiskDescription = String.Empty
            m_DesignatedPremisesDescription = String.Empty
            m_Width = String.Empty
            m_Length = String.Empty
            m_SerialNumber = String.Empty
            m_Model = String.Empty
            m_Make = String.Empty
            m_DescriptionBusiness = String.Empty
            m_DescriptionOccupancy = String.Empty
            m_HurricaneComponentFactor = String.Empty
            m_LossSettlementCovD = String.Empty
            m_LossSettlementCovC = String.Empty
            m_LossSettlementCovB = String.Empty
            m_LossSettlementCovA = String.Empty
            m_SecondaryHeating = String.Empty
            m_PrimaryHeating = String.Empty
            m_ConsentToRateEliminatedCoverage = String.Empty
            m_ConsentToRateInvolvedCoverage = String.Empty
            m_ConsentToRateForEliminatedCoverageA = String.Empty
            m_ConsentToRateForEliminatedCoverageB = String.Empty
            m_ConsentToRateForEliminatedCoverageC = String.Empty
            m_ConsentToRateForEliminatedCoveragePersonalInjury = String.Empty
            m_ConsentToRateForInvolvedCoverageA = String.Empty
            m_ConsentToRateForInvolvedCoverageB = String.Empty
            m_ConsentToRateForInvolvedCoverageC = String.Empty
            m_ConsentToRateForInvolvedCoveragePersonalInjury = String.Empty
            m_IndividualRiskFilingPersonalInjuryExplanation = String.Empty
            m_IndividualRiskFilingAExplanantion = String.Empty
            m_MineSubsidenceClassCode = String.Empty
            m_IndividualRiskFilingBExplanation = String.Empty
            m_IndividualRiskFilingCExplanation = String.Empty
            m_IndividualRiskFilingWindHailAExplanation = String.Empty
            m_IndividualRiskFilingWindHailBExplanation = String.Empty
            m_IndividualRiskFilingWindHailCExplanation = String.Empty
            m_ConsentToRatePersonalInjuryExplanation = String.Empty
            m_ConsentToRateAExplanation = String.Empty
            m_ConsentToRateBExplanation = String.Empty
            m_ConsentToRateCExplanation = String.Empty
            m_ConsentToRateExplanation = String.Empty
            m_SchoolSystem = String.Empty
            m_StructureUsageDescription = String.Empty
            m_MobileHomeYear = String.Empty
            m_Remarks = String.Empty
            m_FloorNumber = String.Empty
            m_ConstructionDescription = String.Empty
            ' Unlike the other Booleans set here, Owns starts as True, so a new Location counts as
            ' owned until a caller sets it to False.
            m_Owns = True
            m_UpdateDescription = String.Empty
            m_IndividualRiskFilingExplanantion = String.Empty
            m_MobileHomeParkName = String.Empty
            m_NumberOfApts = String.Empty
            m_PrimaryPolicyNumber = String.Empty
            m_DaycareDescription = String.Empty
            m_DaycareOtherStructureDescription = String.Empty
            m_FloodZone = String.Empty
            m_NameLinkIdentifier = String.Empty
            m_ContinuationSequence = String.Empty
            m_SinkholeDistance = String.Empty
            m_DescriptionOfPlates = String.Empty
            m_RoofOtherDescription = String.Empty
            ' A new Location starts with manual rating off and a manual premium and rate of
            ' exactly zero, written with the D suffix so they are Decimal literals rather than
            ' Double.
            m_ManuallyRated = False
            m_ManualPremium = 0D
            m_Rate = 0D
            ' The coverage basis type starts at 1, not 0, so a new Location already carries a
            ' non-zero type id.
            m_CoverageBasisTypeId = 1
        End Sub

        ''' <summary>
        ''' Implements the Applied member of ICoverageDefaultPlanRiskWithCoverages under a different
        ''' name on the field side: the value lives in m_CoverageDefaultPlanApplied.
        ''' </summary>
        Public Property Applied As Boolean Implements ICoverageDefaultPlanRiskWithCoverages.Applied
            Get
                Return m_CoverageDefaultPlanApplied
            End Get
            Set(value As Boolean)
                ' The name string passed is "CoverageDefaultPlanApplied", not the property name
                ' "Applied", so anything keyed on this string sees the field's name rather than
                ' the interface member's.
                Me.SetFieldValue(Of Boolean)(m_CoverageDefaultPlanApplied, value, "CoverageDefaultPlanApplied", True)
            End Set
        End Property

        ''' <summary>
        ''' Returns LocationNum
        ''' </summary>
        ''' <returns>System.String</returns>
        Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithCoverages.ParentUnitNumPropertyName
            ' Matches the literal "LocationNum" that the UnitNum setter passes to SetFieldValue,
            ' so the parent unit number is reported under the same name the setter uses.
            Return "LocationNum"
        End Function

        ''' <summary>
        ''' Returns location_num
        ''' </summary>
        ''' <returns>System.String</returns>
        Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithCoverages.ParentUnitNumFieldName
            ' The lower-case, underscored form of the same location number, returned as a fixed
            ' literal alongside the property-name form above.
            Return "location_num"
        End Function

        Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithCoverages.SetParentNums
            Throw New NotImplementedException
        End Sub

        ''' <summary>
        ''' Builds a readable label. With DisplayNum 0 and an address, it returns "Location (new) -
        ''' " followed by the address; with DisplayNum 3 and abbreviate True, it returns just
        ''' "Location 3".
        ''' </summary>
        Public Function DisplayText(Optional ByVal abbreviate As Boolean = False) As String Implements IPDetObjWithDisplayableQualities.DisplayText
            Dim sb As New StringBuilder
            ' The trailing space here separates the word from the number or "(new)" that follows.
            sb.Append("Location ")

            ' A DisplayNum of 0 is shown as "(new)" instead of the digit, so a location that has
            ' no display number yet does not print as "Location 0".
            If Me.DisplayNum = 0 Then
                sb.Append("(new)")
            Else
                sb.Append(Me.DisplayNum)
            End If

            ' Only the full form appends the address. When abbreviate is True, or when Address is
            ' Nothing, the label ends after the number.
            If Not abbreviate Then
                Dim addressText As String

                If Me.Address IsNot Nothing Then
                    ' Every Environment.NewLine sequence in the multi-line address is removed with
                    ' nothing put in its place, so "12 Main St" and "Springfield" on two lines
                    ' become "12 Main StSpringfield" on one line.
                    addressText = Me.Address.DisplayAddress.Replace(Environment.NewLine, "")

                    ' The " - " separator is appended only inside the Address check, so a location
                    ' without an address never gets a dangling dash.
                    sb.Append(" - ")
                    sb.Append(addressText)
                End If
            Else
            End If

            ' The StringBuilder collects the two or four pieces, and the text is returned as one
            ' string.
            Return sb.ToString()
        End Function

        ''' <summary>
        ''' Builds a compact identifier with no spaces. It uses the location number from UnitNum
        ''' rather than DisplayNum, so it can tell apart locations that have no display number yet.
        ''' </summary>
        Public Function UIDisplayName() As String Implements IPDetObjWithDisplayableQualities.UIDisplayName
            Dim sb As New StringBuilder
            sb.Append("Location")

            ' Reads through the UnitNum property, which creates the IdValue if needed, so this
            ' check never meets Nothing.
            If Me.UnitNum.IsNew Then
                ' For an unsaved number, the GUID string has every dash removed, so a GUID such as
                ' "1a2b-3c4d" gives "Location1a2b3c4d", one unbroken token.
                sb.Append(UnitNum.IdGuidString.Replace("-", ""))
            Else
                ' For a saved number, the numeric Id is appended directly, so Id 5 gives
                ' "Location5".
                sb.Append(UnitNum.Id)
            End If

            Return sb.ToString
        End Function

#Region " Interface Implementation: IPDetObjWithCoverages "

        ''' <summary>
        ''' Does not compute the ids itself: it passes this location's Coverages collection to the
        ''' shared InsObjectBase.GenerateCoverageCodeIds helper and returns that helper's array.
        ''' </summary>
        Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
            Return InsObjectBase.GenerateCoverageCodeIds(Coverages)
        End Function

#End Region

        ''' <exclude />
        Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                ' Lazy creation: if the field was set to Nothing, for example through the setter,
                ' the next read replaces it with a new IdValue, so UnitNum is never Nothing when
                ' read.
                If m_LocationNum Is Nothing Then
                    m_LocationNum = New IdValue()
                End If
                Return m_LocationNum
            End Get
            Set(value As IdValue)
                ' Stored in m_LocationNum and passed to SetFieldValue under the name "LocationNum"
                ' rather than "UnitNum", the same name ParentUnitNumPropertyName returns.
                Me.SetFieldValue(Of IdValue)(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

#Region " Interface Implementation: IPDetObjWithPackageUnitNum "

        ''' <summary>
        ''' An Integer part number kept beside the IdValue PackageUnitNum below. The two are set
        ''' separately, and neither setter changes the other.
        ''' </summary>
        Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        ''' <value>The package unit num.</value>
        ''' <returns>The package unit num.</returns>
        Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                ' Same lazy pattern as UnitNum: a Nothing field is replaced by a new IdValue on
                ' read, so callers can use PackageUnitNum's members without a Nothing check.
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue
                End If
                Return m_PackageUnitNum
            End Get
            Set(value As IdValue)
                ' Assigning Nothing here is allowed, but the next read of PackageUnitNum will turn
                ' it back into a new, empty IdValue.
                Me.SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

#End Region

#Region " Interface Implementation: IPDetObjWithProtectionClass "

        ''' <summary>
        ''' The IPDetObjWithProtectionClass contract is met with a single Integer id. No lookup or
        ''' range check is done here, so any integer is stored as given.
        ''' </summary>
        Property ProtectionClassId As Integer Implements IPDetObjWithProtectionClass.ProtectionClassId
            Get
                Return m_ProtectionClassId
            End Get
            Set(Value As Integer)
                Me.SetFieldValue(Of Integer)(m_ProtectionClassId, Value, "ProtectionClassId", True)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' The premium properties are Decimal, like MarketValue and the mobile-home prices, so
        ''' money amounts avoid the rounding error of Double. No value here is derived from another.
        ''' </summary>
        Public Property PremiumChangeWritten As Decimal
            Get
                Return m_PremiumChangeWritten
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumChangeWritten, value, "PremiumChangeWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' Stored independently of PremiumChangeWritten and PremiumFullterm, so setting one does
        ''' not update the others.
        ''' </summary>
        Public Property PremiumWritten As Decimal
            Get
                Return m_PremiumWritten
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumWritten, value, "PremiumWritten", True)
            End Set
        End Property

        ''' <summary>
        ''' The name string spells the term as "PremiumFullterm", exactly like the property, so the
        ''' casing must match wherever this string is compared.
        ''' </summary>
        Public Property PremiumFullterm As Decimal
            Get
                Return m_PremiumFullterm
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_PremiumFullterm, value, "PremiumFullterm", True)
            End Set
        End Property

#Region " Properties "
        ''' <summary>
        ''' The backing field name starts with a lower-case letter (m_acreageOnly), unlike the
        ''' others, but the name string passed stays "AcreageOnly".
        ''' </summary>
        Public Property AcreageOnly As Boolean
            Get
                Return m_acreageOnly
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_acreageOnly, value, "AcreageOnly", True)
            End Set
        End Property

        ''' <summary>
        ''' The id properties from here on store plain Integers with no validation, so an id that
        ''' matches no known type is kept as given.
        ''' </summary>
        Public Property ApprovedFenceTypeId As Integer
            Get
                Return m_ApprovedFenceTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ApprovedFenceTypeId, value, "ApprovedFenceTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Kept separate from BuildingCodeGrade and BuildingCodeInspected below; none of the three
        ''' setters changes the others.
        ''' </summary>
        Public Property BCEGTypeId As Integer
            Get
                Return m_BCEGTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_BCEGTypeId, value, "BCEGTypeId", True)
            End Set
        End Property

        Public Property BuildingCodeGrade As Integer
            Get
                Return m_BuildingCodeGrade
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_BuildingCodeGrade, value, "BuildingCodeGrade", True)
            End Set
        End Property

        ''' <summary>
        ''' Like the other setters, this passes True as the last argument to SetFieldValue, so it
        ''' takes the same path as every other property in this class.
        ''' </summary>
        Public Property BuildingCodeInspected As Boolean
            Get
                Return m_BuildingCodeInspected
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_BuildingCodeInspected, value, "BuildingCodeInspected", True)
            End Set
        End Property


        ''' <summary>
        ''' The four employee-count properties are separate Integers with no total kept here; a
        ''' caller that needs the sum must add them itself. Negative counts are not rejected.
        ''' </summary>
        Public Property ClassIRegularEmployees As Integer
            Get
                Return m_ClassIRegularEmployees
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClassIRegularEmployees, value, "ClassIRegularEmployees", True)
            End Set
        End Property

        Public Property ClassIOtherEmployees As Integer
            Get
                Return m_ClassIOtherEmployees
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClassIOtherEmployees, value, "ClassIOtherEmployees", True)
            End Set
        End Property

        ''' <summary>
        ''' The two Class II counts are split by age, under 25 and 25 or older, so each employee
        ''' belongs in only one of these two fields.
        ''' </summary>
        Public Property ClassIIEmployeesUnderAge25 As Integer
            Get
                Return m_ClassIIEmployeesUnderAge25
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClassIIEmployeesUnderAge25, value, "ClassIIEmployeesUnderAge25", True)
            End Set
        End Property

        Public Property ClassIIEmployees25AndOlder As Integer
            Get
                Return m_ClassIIEmployees25AndOlder
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClassIIEmployees25AndOlder, value, "ClassIIEmployees25AndOlder", True)
            End Set
        End Property

        ''' <summary>
        ''' The name literal passed to SetFieldValue matches the property name, so renaming the
        ''' property leaves this string unchanged unless it is edited too.
        ''' </summary>
        Public Property ClassificationTypeId As Integer
            Get
                Return m_ClassificationTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ClassificationTypeId, value, "ClassificationTypeId", True)
            End Set
        End Property

        Public Property ConstructionTypeId As Integer
            Get
                Return m_ConstructionTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ConstructionTypeId, value, "ConstructionTypeId", True)
            End Set
        End Property

        Public Property DivingBoardTypeId As Integer
            Get
                Return m_DivingBoardTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_DivingBoardTypeId, value, "DivingBoardTypeId", True)
            End Set
        End Property

        Public Property DwellingLocationTypeId As Integer
            Get
                Return m_DwellingLocationTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_DwellingLocationTypeId, value, "DwellingLocationTypeId", True)
            End Set
        End Property

        Public Property ECTypeId As Integer
            Get
                Return m_ECTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_ECTypeId, value, "ECTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' Despite the Id suffix, this is stored as a plain Integer like the type ids around it,
        ''' with no conversion to a count of units.
        ''' </summary>
        Public Property FamilyUnitsId As Integer
            Get
                Return m_FamilyUnitsId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FamilyUnitsId, value, "FamilyUnitsId", True)
            End Set
        End Property

        ''' <summary>
        ''' The farm-type properties are independent Booleans, so several can be True at once. No
        ''' setter here clears another flag when one is set.
        ''' </summary>
        Public Property FarmTypeBees As Boolean
            Get
                Return m_FarmTypeBees
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeBees, value, "FarmTypeBees", True)
            End Set
        End Property

        Public Property FarmTypeDairy As Boolean
            Get
                Return m_FarmTypeDairy
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeDairy, value, "FarmTypeDairy", True)
            End Set
        End Property

        Public Property FarmTypeFieldCrops As Boolean
            Get
                Return m_FarmTypeFieldCrops
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeFieldCrops, value, "FarmTypeFieldCrops", True)
            End Set
        End Property

        Public Property FarmTypeFlowers As Boolean
            Get
                Return m_FarmTypeFlowers
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeFlowers, value, "FarmTypeFlowers", True)
            End Set
        End Property

        Public Property FarmTypeFruits As Boolean
            Get
                Return m_FarmTypeFruits
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeFruits, value, "FarmTypeFruits", True)
            End Set
        End Property

        Public Property FarmTypeFurbearingAnimals As Boolean
            Get
                Return m_FarmTypeFurbearingAnimals
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeFurbearingAnimals, value, "FarmTypeFurbearingAnimals", True)
            End Set
        End Property

        Public Property FarmTypeGreenhouses As Boolean
            Get
                Return m_FarmTypeGreenhouses
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeGreenhouses, value, "FarmTypeGreenhouses", True)
            End Set
        End Property

        Public Property FarmTypeLivestock As Boolean
            Get
                Return m_FarmTypeLivestock
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeLivestock, value, "FarmTypeLivestock", True)
            End Set
        End Property

        Public Property FarmTypeMushrooms As Boolean
            Get
                Return m_FarmTypeMushrooms
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeMushrooms, value, "FarmTypeMushrooms", True)
            End Set
        End Property

        Public Property FarmTypeNurseryStock As Boolean
            Get
                Return m_FarmTypeNurseryStock
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeNurseryStock, value, "FarmTypeNurseryStock", True)
            End Set
        End Property

        Public Property FarmTypeNuts As Boolean
            Get
                Return m_FarmTypeNuts
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeNuts, value, "FarmTypeNuts", True)
            End Set
        End Property

        ''' <summary>
        ''' The only string in the farm-type group. The constructor starts it as String.Empty, and
        ''' it is stored without regard to the Boolean flags around it.
        ''' </summary>
        Public Property FarmTypeOtherDescription As String
            Get
                Return m_FarmTypeOtherDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_FarmTypeOtherDescription, value, "FarmTypeOtherDescription", True)
            End Set
        End Property

        Public Property FarmTypePoultry As Boolean
            Get
                Return m_FarmTypePoultry
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypePoultry, value, "FarmTypePoultry", True)
            End Set
        End Property

        Public Property FarmTypeSod As Boolean
            Get
                Return m_FarmTypeSod
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeSod, value, "FarmTypeSod", True)
            End Set
        End Property

        Public Property FarmTypeSwine As Boolean
            Get
                Return m_FarmTypeSwine
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeSwine, value, "FarmTypeSwine", True)
            End Set
        End Property

        Public Property FarmTypeTobacco As Boolean
            Get
                Return m_FarmTypeTobacco
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeTobacco, value, "FarmTypeTobacco", True)
            End Set
        End Property

        Public Property FarmTypeVegetables As Boolean
            Get
                Return m_FarmTypeVegetables
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeVegetables, value, "FarmTypeVegetables", True)
            End Set
        End Property

        Public Property FarmTypeVineyards As Boolean
            Get
                Return m_FarmTypeVineyards
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeVineyards, value, "FarmTypeVineyards", True)
            End Set
        End Property

        Public Property FarmTypeWorms As Boolean
            Get
                Return m_FarmTypeWorms
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeWorms, value, "FarmTypeWorms", True)
            End Set
        End Property

        ''' <summary>
        ''' Another independent farm-type flag, set apart from FarmTypePoultry, so a farm may set
        ''' either one or both.
        ''' </summary>
        Public Property FarmTypeTurkey As Boolean
            Get
                Return m_FarmTypeTurkey
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeTurkey, value, "FarmTypeTurkey", True)
            End Set
        End Property

        Public Property FarmTypeHobby As Boolean
            Get
                Return m_FarmTypeHobby
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeHobby, value, "FarmTypeHobby", True)
            End Set
        End Property

        Public Property FarmTypeHorse As Boolean
            Get
                Return m_FarmTypeHorse
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeHorse, value, "FarmTypeHorse", True)
            End Set
        End Property

        Public Property FarmTypeFeedLot As Boolean
            Get
                Return m_FarmTypeFeedLot
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_FarmTypeFeedLot, value, "FarmTypeFeedLot", True)
            End Set
        End Property

        ''' <summary>
        ''' The free-text name and FireDistrictNameId are stored separately, so changing one does
        ''' not keep the other in step.
        ''' </summary>
        Public Property FireDistrictName As String
            Get
                Return m_FireDistrictName
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_FireDistrictName, value, "FireDistrictName", True)
            End Set
        End Property

        Public Property FireProtectionArea As String
            Get
                Return m_FireProtectionArea
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_FireProtectionArea, value, "FireProtectionArea", True)
            End Set
        End Property

        ''' <summary>
        ''' The XML is kept as a raw string. Nothing in this class parses or checks it, and it
        ''' starts as String.Empty rather than an XML document.
        ''' </summary>
        Public Property ExtendedPropertiesXML As String
            Get
                Return m_ExtendedPropertiesXML
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_ExtendedPropertiesXML, value, "ExtendedPropertiesXML", True)
            End Set
        End Property

        ''' <summary>
        ''' Despite being a rate, this is stored as an Integer, so any fractional value must be
        ''' scaled or rounded by the caller before it is set.
        ''' </summary>
        Public Property FireExtendedCoverageRate As Integer
            Get
                Return m_FireExtendedCoverageRate
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FireExtendedCoverageRate, value, "FireExtendedCoverageRate", True)
            End Set
        End Property

        ''' <summary>
        ''' The distance-id properties hold type ids, while FireStationDistance below holds a plain
        ''' Integer distance; the two kinds are not converted into one another here.
        ''' </summary>
        Public Property FireDepartmentDistanceId As Integer
            Get
                Return m_FireDepartmentDistanceId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FireDepartmentDistanceId, value, "FireDepartmentDistanceId", True)
            End Set
        End Property

        Public Property FireDistrictNameId As Integer
            Get
                Return m_FireDistrictNameId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FireDistrictNameId, value, "FireDistrictNameId", True)
            End Set
        End Property

        Public Property FireHydrantDistanceId As Integer
            Get
                Return m_FireHydrantDistanceId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FireHydrantDistanceId, value, "FireHydrantDistanceId", True)
            End Set
        End Property

        Public Property FirePlaceTypeId As Integer
            Get
                Return m_FirePlaceTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FirePlaceTypeId, value, "FirePlaceTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' A raw Integer distance, unlike the Id properties near it. No unit is enforced here, so
        ''' callers must agree on one.
        ''' </summary>
        Public Property FireStationDistance As Integer
            Get
                Return m_FireStationDistance
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FireStationDistance, value, "FireStationDistance", True)
            End Set
        End Property

        Public Property FormTypeId As Integer
            Get
                Return m_FormTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FormTypeId, value, "FormTypeId", True)
            End Set
        End Property

        Public Property FoundationTypeId As Integer
            Get
                Return m_FoundationTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_FoundationTypeId, value, "FoundationTypeId", True)
            End Set
        End Property

        Public Property GeoCodeTypeId As Integer
            Get
                Return m_GeoCodeTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_GeoCodeTypeId, value, "GeoCodeTypeId", True)
            End Set
        End Property

        Public Property GroupTypeId As Integer
            Get
                Return m_GroupTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_GroupTypeId, value, "GroupTypeId", True)
            End Set
        End Property

        Public Property HeatingTypeId As Integer
            Get
                Return m_HeatingTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_HeatingTypeId, value, "HeatingTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' One of several independent Booleans describing the dwelling. It stays separate from the
        ''' mobile-home strings such as MobileHomeParkName, which the constructor starts as
        ''' String.Empty.
        ''' </summary>
        Public Property HomeInPark As Boolean
            Get
                Return m_HomeInPark
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HomeInPark, value, "HomeInPark", True)
            End Set
        End Property

        Public Property HouseKeepingCondition As String
            Get
                Return m_HouseKeepingCondition
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_HouseKeepingCondition, value, "HouseKeepingCondition", True)
            End Set
        End Property

        Public Property HurricaneResistantGlass As Boolean
            Get
                Return m_HurricaneResistantGlass
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_HurricaneResistantGlass, value, "HurricaneResistantGlass", True)
            End Set
        End Property

        ''' <summary>
        ''' The only Double in this file. The money amounts are Decimal, so mixing this value into
        ''' Decimal arithmetic needs an explicit conversion.
        ''' </summary>
        Public Property InflationGuard As Double
            Get
                Return m_InflationGuard
            End Get
            Set(value As Double)
                Me.SetFieldValue(Of Double)(m_InflationGuard, value, "InflationGuard", True)
            End Set
        End Property

        Public Property JointOwnership As Boolean
            Get
                Return m_JointOwnership
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_JointOwnership, value, "JointOwnership", True)
            End Set
        End Property

        Public Property KeroseneHeaterTypeId As Integer
            Get
                Return m_KeroseneHeaterTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_KeroseneHeaterTypeId, value, "KeroseneHeaterTypeId", True)
            End Set
        End Property

        Public Property LegalDescription As String
            Get
                Return m_LegalDescription
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_LegalDescription, value, "LegalDescription", True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal, like the premium properties, so currency amounts are held exactly.
        ''' </summary>
        Public Property MarketValue As Decimal
            Get
                Return m_MarketValue
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_MarketValue, value, "MarketValue", True)
            End Set
        End Property

        ''' <summary>
        ''' A plain Integer with no range check, so values above 12 or below 0 are stored as given.
        ''' </summary>
        Public Property MobileHomeConsecutiveMonthsOccupied As Integer
            Get
                Return m_MobileHomeConsecutiveMonthsOccupied
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeConsecutiveMonthsOccupied, value, "MobileHomeConsecutiveMonthsOccupied", True)
            End Set
        End Property

        ''' <summary>
        ''' Cost new and MobileHomePurchasePrice are separate Decimals; neither is derived from the
        ''' other here.
        ''' </summary>
        Public Property MobileHomeCostNew As Decimal
            Get
                Return m_MobileHomeCostNew
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_MobileHomeCostNew, value, "MobileHomeCostNew", True)
            End Set
        End Property

        ''' <summary>
        ''' The mobile-home size properties are Integers, separate from the m_Width and m_Length
        ''' strings set in the constructor; setting one does not change the other.
        ''' </summary>
        Public Property MobileHomeLength As Integer
            Get
                Return m_MobileHomeLength
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeLength, value, "MobileHomeLength", True)
            End Set
        End Property

        Public Property MobileHomeMake As String
            Get
                Return m_MobileHomeMake
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_MobileHomeMake, value, "MobileHomeMake", True)
            End Set
        End Property

        Public Property MobileHomeModel As String
            Get
                Return m_MobileHomeModel
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_MobileHomeModel, value, "MobileHomeModel", True)
            End Set
        End Property

        Public Property MobileHomePermanentElectric As Boolean
            Get
                Return m_MobileHomePermanentElectric
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MobileHomePermanentElectric, value, "MobileHomePermanentElectric", True)
            End Set
        End Property

        Public Property MobileHomePermanentPhone As Boolean
            Get
                Return m_MobileHomePermanentPhone
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MobileHomePermanentPhone, value, "MobileHomePermanentPhone", True)
            End Set
        End Property

        Public Property MobileHomePermanentSewer As Boolean
            Get
                Return m_MobileHomePermanentSewer
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MobileHomePermanentSewer, value, "MobileHomePermanentSewer", True)
            End Set
        End Property

        Public Property MobileHomePermanentWater As Boolean
            Get
                Return m_MobileHomePermanentWater
            End Get
            Set(value As Boolean)
                Me.SetFieldValue(Of Boolean)(m_MobileHomePermanentWater, value, "MobileHomePermanentWater", True)
            End Set
        End Property

        Public Property MobileHomePurchasePrice As Decimal
            Get
                Return m_MobileHomePurchasePrice
            End Get
            Set(value As Decimal)
                Me.SetFieldValue(Of Decimal)(m_MobileHomePurchasePrice, value, "MobileHomePurchasePrice", True)
            End Set
        End Property

        ''' <summary>
        ''' Held as free text and started as String.Empty by the constructor. No format check is
        ''' applied when it is set.
        ''' </summary>
        Public Property MobileHomeVIN As String
            Get
                Return m_MobileHomeVIN
            End Get
            Set(value As String)
                Me.SetFieldValue(Of String)(m_MobileHomeVIN, value, "MobileHomeVIN", True)
            End Set
        End Property

        ''' <summary>
        ''' Width and MobileHomeLength are stored separately, and no area is computed from them in
        ''' this class.
        ''' </summary>
        Public Property MobileHomeWidth As Integer
            Get
                Return m_MobileHomeWidth
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeWidth, value, "MobileHomeWidth", True)
            End Set
        End Property

        ''' <summary>
        ''' An Integer year with no range check, so 0 or a future year is stored as given.
        ''' </summary>
        Public Property MobileHomeYearBuilt As Integer
            Get
                Return m_MobileHomeYearBuilt
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeYearBuilt, value, "MobileHomeYearBuilt", True)
            End Set
        End Property

        ''' <summary>
        ''' The mobile-home Id properties from here to the end hold type ids as plain Integers,
        ''' stored through SetFieldValue with no lookup or validation.
        ''' </summary>
        Public Property MobileHomeCookingLocationId As Integer
            Get
                Return m_MobileHomeCookingLocationId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeCookingLocationId, value, "MobileHomeCookingLocationId", True)
            End Set
        End Property

        Public Property MobileHomeExteriorConstructionTypeId As Integer
            Get
                Return m_MobileHomeExteriorConstructionTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeExteriorConstructionTypeId, value, "MobileHomeExteriorConstructionTypeId", True)
            End Set
        End Property

        Public Property MobileHomeFoundationConstructionTypeId As Integer
            Get
                Return m_MobileHomeFoundationConstructionTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeFoundationConstructionTypeId, value, "MobileHomeFoundationConstructionTypeId", True)
            End Set
        End Property

        Public Property MobileHomeSkirtTypeId As Integer
            Get
                Return m_MobileHomeSkirtTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeSkirtTypeId, value, "MobileHomeSkirtTypeId", True)
            End Set
        End Property

        Public Property MobileHomeTieDownTypeId As Integer
            Get
                Return m_MobileHomeTieDownTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeTieDownTypeId, value, "MobileHomeTieDownTypeId", True)
            End Set
        End Property

        ''' <summary>
        ''' The last of the mobile-home type ids. Like the others, its name literal matches the
        ''' property name exactly.
        ''' </summary>
        Public Property MobileHomeWiringTypeId As Integer
            Get
                Return m_MobileHomeWiringTypeId
            End Get
            Set(value As Integer)
                Me.SetFieldValue(Of Integer)(m_MobileHomeWiringTypeId, value, "MobileHomeWiringTypeId", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
