Imports Diamond.Common.Objects.Interfaces
Imports Newtonsoft.Json
Imports System.ServiceModel
Imports System.Xml.Serialization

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

#Region "properties from old object"

    ''' <summary>
    ''' This premium is stored as given. Nothing in this class derives it from ConsentToRatePremium
    ''' or the reverse.
    ''' </summary>
    Public Property ConsentToRateCPremium() As Decimal
        Get
            Return Me.m_ConsentToRateCPremium
        End Get
        Set(ByVal Value As Decimal)
            ' Every setter passes its backing field and a literal name to SetFieldValue instead of
            ' assigning the field itself, so each write goes through the base entity. The compiler
            ' does not tie the literal to the property, so renaming a property leaves its tracked
            ' name unchanged.
            Me.SetFieldValue(Of Decimal)(Me.m_ConsentToRateCPremium, Value, "ConsentToRateCPremium")
        End Set
    End Property

    ''' <summary>
    ''' ConsentToRatePremium is the companion of ConsentToRateCPremium above. Both are Decimal, so
    ''' an amount such as 125.10 keeps its exact cents with no binary rounding on the way in or out.
    ''' </summary>
    Public Property ConsentToRatePremium() As Decimal
        Get
            ' Reads return the backing field directly and never go through SetFieldValue. Reading
            ' a property therefore records nothing, and only the setters route through the base
            ' entity.
            Return Me.m_ConsentToRatePremium
        End Get
        Set(ByVal Value As Decimal)
            ' This tracked literal is spelled exactly like the property. Code that looks up
            ' recorded changes by "ConsentToRatePremium" finds this field and not the C premium
            ' beside it.
            Me.SetFieldValue(Of Decimal)(Me.m_ConsentToRatePremium, Value, "ConsentToRatePremium")
        End Set
    End Property
	''' <summary>
	''' Free text. The setter accepts Nothing or an empty string unchanged, with no trimming or
	''' length check.
	''' </summary>
	Public Property ConsentToRateExplanation() As String
		Get
			Return Me.m_ConsentToRateExplanation
		End Get
		Set(ByVal Value As String)
			' The String type argument means Nothing and an empty string are handed on as they
			' are. Any comparison between the two is done inside SetFieldValue, not here.
			Me.SetFieldValue(Of String)(Me.m_ConsentToRateExplanation, Value, "ConsentToRateExplanation")
		End Set
	End Property
    ''' <summary>
    ''' SpecialLargeDeductible is a plain Boolean. Nothing in this class ties it to a deductible
    ''' amount or to any premium field, so setting it changes no other value.
    ''' </summary>
    Public Property SpecialLargeDeductible() As Boolean
        Get
            Return Me.m_SpecialLargeDeductible
        End Get
        Set(Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_SpecialLargeDeductible, Value, "SpecialLargeDeductible")
        End Set
    End Property

    ''' <summary>
    ''' NumberOfDaysRented and NumberOfWeeksRented are separate fields and neither setter converts
    ''' one into the other. For example, setting 14 days leaves the weeks count at whatever it held
    ''' before.
    ''' </summary>
    Public Property NumberOfDaysRented() As Integer
        Get
            Return Me.m_NumberOfDaysRented
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfDaysRented, Value, "NumberOfDaysRented")
        End Set
    End Property
    ''' <summary>
    ''' NumberOfEmployees and Payroll are separate Integers with independent setters. An employee
    ''' count of 0 with a payroll of 50,000 is accepted, and nothing here divides one by the other.
    ''' </summary>
    Public Property NumberOfEmployees() As Integer
        Get
            Return Me.m_NumberOfEmployees
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfEmployees, Value, "NumberOfEmployees")
        End Set
    End Property
    ''' <summary>
    ''' Payroll is an Integer, unlike the Decimal premium fields. It holds whole amounts only, with
    ''' a ceiling of Integer.MaxValue (2,147,483,647).
    ''' </summary>
    Public Property Payroll() As Integer
        Get
            Return Me.m_Payroll
        End Get
        Set(ByVal Value As Integer)
            ' The parameter is Integer, so a caller holding a Decimal amount must convert it
            ' first. CInt rounds halves to even, so CInt(1234.5) gives 1234 while CInt(1235.5)
            ' gives 1236.
            Me.SetFieldValue(Of Integer)(Me.m_Payroll, Value, "Payroll")
        End Set
    End Property

    ''' <summary>
    ''' This Boolean is set on its own. No other property in this file reads it or changes it when
    ''' it is written.
    ''' </summary>
    Public Property PrimaryWithCic() As Boolean
		Get
			Return Me.m_PrimaryWithCic
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_PrimaryWithCic, Value, "PrimaryWithCic")
		End Set
	End Property

	Public Property SchoolSystem() As String
		Get
			Return Me.m_SchoolSystem
		End Get
		Set(ByVal Value As String)
			' The text is stored without lookup, trimming or validation, and Nothing is passed on
			' unchanged.
			Me.SetFieldValue(Of String)(Me.m_SchoolSystem, Value, "SchoolSystem")
		End Set
	End Property
    ''' <summary>
    ''' This Integer pair sits beside the two check flags below. The setters keep no link between
    ''' the numbers and the flags.
    ''' </summary>
    Public Property ExteriorPaintComplete() As Integer
        Get
            ' ExteriorPaintComplete and ExteriorPaint are both Integers, and neither setter reads
            ' the other field. The two numbers can hold any combination, for example 0 and 5, with
            ' no ordering kept between them.
            Return Me.m_ExteriorPaintComplete
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_ExteriorPaintComplete, Value, "ExteriorPaintComplete")
        End Set
    End Property
    Public Property ExteriorPaint() As Integer
        Get
            Return Me.m_ExteriorPaint
        End Get
        Set(ByVal Value As Integer)
            ' The tracked name "ExteriorPaint" is the start of "ExteriorPaintComplete" and of both
            ' check names. Code that matches recorded changes by name must compare whole strings,
            ' not prefixes or substrings.
            Me.SetFieldValue(Of Integer)(Me.m_ExteriorPaint, Value, "ExteriorPaint")
        End Set
    End Property

    ''' <summary>
    ''' The complete and partial checks are tracked separately. Setting one does not clear the
    ''' other, so both can be True at once. Roof, Heating, Plumbing and Wiring have the same pair.
    ''' </summary>
    Public Property ExteriorPaintCompleteCheck() As Boolean
		Get
			Return Me.m_ExteriorPaintCompleteCheck
		End Get
		Set(ByVal Value As Boolean)
			' Each check flag goes to its own SetFieldValue call under its own name. Turning on
			' both the complete and the partial check is therefore two separate writes, with
			' neither undoing the other.
			Me.SetFieldValue(Of Boolean)(Me.m_ExteriorPaintCompleteCheck, Value, "ExteriorPaintCompleteCheck")
		End Set
	End Property
	Public Property ExteriorPaintPartialCheck() As Boolean
		Get
			Return Me.m_ExteriorPaintPartialCheck
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_ExteriorPaintPartialCheck, Value, "ExteriorPaintPartialCheck")
		End Set
	End Property
    ''' <summary>
    ''' RoofComplete and Roof repeat the exterior paint Integer pattern: same type, independent
    ''' setters, and no link to the roof check flags further down.
    ''' </summary>
    Public Property RoofComplete() As Integer
        Get
            Return Me.m_RoofComplete
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_RoofComplete, Value, "RoofComplete")
        End Set
    End Property
    Public Property Roof() As Integer
        Get
            Return Me.m_Roof
        End Get
        Set(ByVal Value As Integer)
            ' "Roof" is also the start of RoofComplete, RoofCompleteCheck, RoofPartialCheck,
            ' RoofDeckAttachmentId and RoofDeckConstructionId. Match this tracked name as a whole
            ' string.
            Me.SetFieldValue(Of Integer)(Me.m_Roof, Value, "Roof")
        End Set
    End Property
    ''' <summary>
    ''' The id and StructureUsageDescription are set separately. Changing the id does not refresh
    ''' the description.
    ''' </summary>
    Public Property StructureUsageId() As Integer
        Get
            Return Me.m_StructureUsageId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_StructureUsageId, Value, "StructureUsageId")
        End Set
    End Property
    ''' <summary>
    ''' The id and this description have independent setters, so they can be written in either order
    ''' and end in the same state. A caller that wants them to agree must set both.
    ''' </summary>
    Public Property StructureUsageDescription() As String
        Get
            Return Me.m_StructureUsageDescription
        End Get
        Set(ByVal Value As String)
            Me.SetFieldValue(Of String)(Me.m_StructureUsageDescription, Value, "StructureUsageDescription")
        End Set
    End Property

    ''' <summary>
    ''' This is the same independent complete/partial pair as the exterior paint flags.
    ''' </summary>
    Public Property RoofCompleteCheck() As Boolean
		Get
			Return Me.m_RoofCompleteCheck
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_RoofCompleteCheck, Value, "RoofCompleteCheck")
		End Set
	End Property
	Public Property RoofPartialCheck() As Boolean
		Get
			Return Me.m_RoofPartialCheck
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_RoofPartialCheck, Value, "RoofPartialCheck")
		End Set
	End Property
    ''' <summary>
    ''' HeatingComplete and Heating follow the same Integer pair pattern as the exterior paint and
    ''' roof fields, with no cross-checks.
    ''' </summary>
    Public Property HeatingComplete() As Integer
        Get
            Return Me.m_HeatingComplete
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HeatingComplete, Value, "HeatingComplete")
        End Set
    End Property
    Public Property Heating() As Integer
        Get
            Return Me.m_Heating
        End Get
        Set(ByVal Value As Integer)
            ' Match "Heating" as a whole name. It is also the start of HeatingComplete,
            ' HeatingCompleteCheck and HeatingPartialCheck.
            Me.SetFieldValue(Of Integer)(Me.m_Heating, Value, "Heating")
        End Set
    End Property
    ''' <summary>
    ''' This is the same independent complete/partial pair as the exterior paint flags.
    ''' </summary>
    Public Property HeatingCompleteCheck() As Boolean
        Get
            Return Me.m_HeatingCompleteCheck
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_HeatingCompleteCheck, Value, "HeatingCompleteCheck")
        End Set
    End Property
    Public Property HeatingPartialCheck() As Boolean
        Get
            Return Me.m_HeatingPartialCheck
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_HeatingPartialCheck, Value, "HeatingPartialCheck")
        End Set
    End Property
    ''' <summary>
    ''' PlumbingComplete and Plumbing are the plumbing Integer pair, set independently like the
    ''' heating and roof pairs.
    ''' </summary>
    Public Property PlumbingComplete() As Integer
        Get
            Return Me.m_PlumbingComplete
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_PlumbingComplete, Value, "PlumbingComplete")
        End Set
    End Property
    Public Property Plumbing() As Integer
        Get
            Return Me.m_Plumbing
        End Get
        Set(ByVal Value As Integer)
            ' Match "Plumbing" as a whole name. It is also the start of PlumbingComplete,
            ' PlumbingCompleteCheck and PlumbingPartialCheck.
            Me.SetFieldValue(Of Integer)(Me.m_Plumbing, Value, "Plumbing")
        End Set
    End Property

    ''' <summary>
    ''' This is the same independent complete/partial pair as the exterior paint flags.
    ''' </summary>
    Public Property PlumbingCompleteCheck() As Boolean
        Get
            Return Me.m_PlumbingCompleteCheck
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_PlumbingCompleteCheck, Value, "PlumbingCompleteCheck")
        End Set
    End Property
    Public Property PlumbingPartialCheck() As Boolean
        Get
            Return Me.m_PlumbingPartialCheck
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_PlumbingPartialCheck, Value, "PlumbingPartialCheck")
        End Set
    End Property
    ''' <summary>
    ''' WiringComplete and Wiring are the last of the five Integer pairs. They are stored and
    ''' tracked the same way as the others.
    ''' </summary>
    Public Property WiringComplete() As Integer
        Get
            Return Me.m_WiringComplete
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_WiringComplete, Value, "WiringComplete")
        End Set
    End Property
    Public Property Wiring() As Integer
        Get
            Return Me.m_Wiring
        End Get
        Set(ByVal Value As Integer)
            ' Match "Wiring" as a whole name. It is also the start of WiringComplete,
            ' WiringCompleteCheck and WiringPartialCheck.
            Me.SetFieldValue(Of Integer)(Me.m_Wiring, Value, "Wiring")
        End Set
    End Property

    ''' <summary>
    ''' This is the same independent complete/partial pair as the exterior paint flags.
    ''' </summary>
    Public Property WiringCompleteCheck() As Boolean
        Get
            Return Me.m_WiringCompleteCheck
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_WiringCompleteCheck, Value, "WiringCompleteCheck")
        End Set
    End Property
    Public Property WiringPartialCheck() As Boolean
        Get
            Return Me.m_WiringPartialCheck
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_WiringPartialCheck, Value, "WiringPartialCheck")
        End Set
    End Property
    ''' <summary>
    ''' Integer counts in this class accept any Integer, including zero and negatives. No setter
    ''' here checks a range.
    ''' </summary>
    Public Property NumberOfUnits() As Integer
        Get
            ' Setting NumberOfUnits leaves NumberOfApts as it was. The two are stored under
            ' different names and even different types, so nothing here keeps them equal.
            Return Me.m_NumberOfUnits
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfUnits, Value, "NumberOfUnits")
        End Set
    End Property
    ''' <summary>
    ''' InsideProtectedArea, InsideFireDistrict, IncityLimits and InsideCity are four separate
    ''' flags. Setting one never changes another, so they can disagree.
    ''' </summary>
    Public Property InsideProtectedArea() As Boolean
        Get
            Return Me.m_InsideProtectedArea
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_InsideProtectedArea, Value, "InsideProtectedArea")
        End Set
    End Property
    ''' <summary>
    ''' InsideFireDistrict is also independent of FireCentral, FireStation and FireLocal further
    ''' down. No setter in this file derives fire protection flags from the location flags.
    ''' </summary>
    Public Property InsideFireDistrict() As Boolean
        Get
            Return Me.m_InsideFireDistrict
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_InsideFireDistrict, Value, "InsideFireDistrict")
        End Set
    End Property
    ''' <summary>
    ''' ReplacementCost is a Decimal stored as given. It is not computed from CostNew or from any
    ''' premium field in this class.
    ''' </summary>
    Public Property ReplacementCost() As Decimal
        Get
            Return Me.m_ReplacementCost
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_ReplacementCost, Value, "ReplacementCost")
        End Set
    End Property
    ''' <summary>
    ''' Each Irf pro-rata figure is stored as supplied. Nothing here derives the per-coverage values
    ''' from IrfProrata or sums them back, so setting IrfProrata to 0.5 leaves IrfProrataCovA
    ''' unchanged.
    ''' </summary>
    Public Property IrfProrataCovA() As Decimal
        Get
            Return Me.m_IrfProrataCovA
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrataCovA, Value, "IrfProrataCovA")
        End Set
    End Property
    Public Property IrfProrataCovB() As Decimal
        Get
            Return Me.m_IrfProrataCovB
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrataCovB, Value, "IrfProrataCovB")
        End Set
    End Property
    ''' <summary>
    ''' Covers A, B, C and personal injury each have their own field and tracked name. Nothing
    ''' checks that they sum to a total, so 0.4, 0.4 and 0.4 are all accepted together.
    ''' </summary>
    Public Property IrfProrataCovC() As Decimal
        Get
            Return Me.m_IrfProrataCovC
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrataCovC, Value, "IrfProrataCovC")
        End Set
    End Property
    Public Property IrfProrataCovPersonalInjury() As Decimal
        Get
            Return Me.m_IrfProrataCovPersonalInjury
        End Get
        Set(ByVal Value As Decimal)
            ' The personal injury figure is tracked as "IrfProrataCovPersonalInjury", while its
            ' normal premium counterpart further down ends in "Pi". Code that pairs the two sets
            ' by name cannot rely on a shared suffix.
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrataCovPersonalInjury, Value, "IrfProrataCovPersonalInjury")
        End Set
    End Property

    ''' <summary>
    ''' The wind/hail pro-rata figures are independent of the IrfProrataCov fields above; changing
    ''' one set does not touch the other.
    ''' </summary>
    Public Property IrfProrataWindHailA() As Decimal
        Get
            Return Me.m_IrfProrataWindHailA
        End Get
        Set(ByVal Value As Decimal)
            ' The wind/hail set has A, B and C only. None of these three fields is a personal
            ' injury counterpart.
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrataWindHailA, Value, "IrfProrataWindHailA")
        End Set
    End Property
    Public Property IrfProrataWindHailB() As Decimal
        Get
            Return Me.m_IrfProrataWindHailB
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrataWindHailB, Value, "IrfProrataWindHailB")
        End Set
    End Property
    Public Property IrfProrataWindHailC() As Decimal
        Get
            Return Me.m_IrfProrataWindHailC
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrataWindHailC, Value, "IrfProrataWindHailC")
        End Set
    End Property
    ''' <summary>
    ''' MobileHomeSkirt is an Integer rather than a Boolean, so it can hold more than two states.
    ''' This file gives no meaning to any particular value.
    ''' </summary>
    Public Property MobileHomeSkirt() As Integer
        Get
            Return Me.m_MobileHomeSkirt
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_MobileHomeSkirt, Value, "MobileHomeSkirt")
        End Set
    End Property
    ''' <summary>
    ''' The year is held as text, so no numeric range or format is enforced by this setter.
    ''' </summary>
    Public Property MobileHomeYear() As String
        Get
            Return Me.m_MobileHomeYear
        End Get
        Set(ByVal Value As String)
            ' Because the year is text, "1998" and " 1998" are different values to this setter.
            ' Trimming and parsing are left to the caller.
            Me.SetFieldValue(Of String)(Me.m_MobileHomeYear, Value, "MobileHomeYear")
        End Set
    End Property
    ''' <summary>
    ''' CostNew and ReplacementCost are separate Decimals and neither is compared with the other
    ''' here. A CostNew above ReplacementCost, for example 200,000 against 150,000, is accepted.
    ''' </summary>
    Public Property CostNew() As Decimal
        Get
            Return Me.m_CostNew
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_CostNew, Value, "CostNew")
        End Set
    End Property
    ''' <summary>
    ''' TieDownTypeId, DoorTypeId and StabilityTypeId are plain Integers. No list of valid ids is
    ''' consulted, so an id with no matching entry is stored as given.
    ''' </summary>
    Public Property TieDownTypeId() As Integer
        Get
            Return Me.m_TieDownTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_TieDownTypeId, Value, "TieDownTypeId")
        End Set
    End Property
    Public Property DoorTypeId() As Integer
        Get
            Return Me.m_DoorTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_DoorTypeId, Value, "DoorTypeId")
        End Set
    End Property
    Public Property StabilityTypeId() As Integer
        Get
            Return Me.m_StabilityTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_StabilityTypeId, Value, "StabilityTypeId")
        End Set
    End Property
    ''' <summary>
    ''' FireExtinguisher, SmokeDetector, NonSmoker and MaturityDiscount are separate flags. None of
    ''' these setters reads or changes another property.
    ''' </summary>
    Public Property FireExtinguisher() As Boolean
        Get
            Return Me.m_FireExtinguisher
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_FireExtinguisher, Value, "FireExtinguisher")
        End Set
    End Property
    Public Property SmokeDetector() As Boolean
        Get
            Return Me.m_SmokeDetector
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_SmokeDetector, Value, "SmokeDetector")
        End Set
    End Property
    Public Property NonSmoker() As Boolean
        Get
            Return Me.m_NonSmoker
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_NonSmoker, Value, "NonSmoker")
        End Set
    End Property
    Public Property MaturityDiscount() As Boolean
        Get
            Return Me.m_MaturityDiscount
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_MaturityDiscount, Value, "MaturityDiscount")
        End Set
    End Property
    ''' <summary>
    ''' The Integer is stored as given. No limit amount is looked up from it in this class.
    ''' </summary>
    Public Property TheftLimitId() As Integer
        Get
            Return Me.m_TheftLimitId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_TheftLimitId, Value, "TheftLimitId")
        End Set
    End Property
    Public Property VormmBurglary() As Boolean
        Get
            Return Me.m_VormmBurglary
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_VormmBurglary, Value, "VormmBurglary")
        End Set
    End Property
    ''' <summary>
    ''' FeetToFireHydrant is an Integer and MilesToFireDepartment a Decimal, and no conversion runs
    ''' between them. Setting 5280 here leaves the miles value unchanged.
    ''' </summary>
    Public Property FeetToFireHydrant() As Integer
        Get
            Return Me.m_FeetToFireHydrant
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_FeetToFireHydrant, Value, "FeetToFireHydrant")
        End Set
    End Property
    ''' <summary>
    ''' The public name and the backing store differ here. Both the getter and the setter use
    ''' m_MilesToFireStation, and the change is recorded under "MilesToFireStation", so any code
    ''' that looks up changes by name must use that string, not "MilesToFireDepartment".
    ''' </summary>
    Public Property MilesToFireDepartment() As Decimal
        Get
            ' The getter reads the same field the setter writes, so setting 2.5 through
            ' MilesToFireDepartment reads back as 2.5 from it.
            Return Me.m_MilesToFireStation
        End Get
        Set(ByVal Value As Decimal)
            ' This is the only setter in this file whose tracked name differs from its property
            ' name. Keep the literal as it is unless every reader of the recorded changes moves
            ' with it.
            Me.SetFieldValue(Of Decimal)(Me.m_MilesToFireStation, Value, "MilesToFireStation")
        End Set
    End Property
    ''' <summary>
    ''' DwellingTypeId and DwellingUseId are independent ids. No combination of the two is checked
    ''' when either is set.
    ''' </summary>
    Public Property DwellingTypeId() As Integer
        Get
            Return Me.m_DwellingTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_DwellingTypeId, Value, "DwellingTypeId")
        End Set
    End Property
    Public Property DwellingUseId() As Integer
        Get
            Return Me.m_DwellingUseId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_DwellingUseId, Value, "DwellingUseId")
        End Set
    End Property
    ''' <summary>
    ''' FireCentral, FireStation and FireLocal are independent flags. None of these setters clears
    ''' the others.
    ''' </summary>
    Public Property FireCentral() As Boolean
        Get
            Return Me.m_FireCentral
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_FireCentral, Value, "FireCentral")
        End Set
    End Property
    Public Property FireStation() As Boolean
        Get
            Return Me.m_FireStation
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_FireStation, Value, "FireStation")
        End Set
    End Property
    Public Property FireLocal() As Boolean
		Get
			Return Me.m_FireLocal
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_FireLocal, Value, "FireLocal")
		End Set
	End Property
    ''' <summary>
    ''' Sprinklers is separate from the FireCentral, FireStation and FireLocal flags above. Setting
    ''' it leaves all three as they were.
    ''' </summary>
    Public Property Sprinklers() As Boolean
		Get
			Return Me.m_Sprinklers
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_Sprinklers, Value, "Sprinklers")
		End Set
	End Property
    ''' <summary>
    ''' DayEmployees, Doorman, Livein and DaytimeOccupancy are independent Booleans. DayEmployees
    ''' being True does not set DaytimeOccupancy, and the reverse does not hold either.
    ''' </summary>
    Public Property DayEmployees() As Boolean
        Get
            Return Me.m_DayEmployees
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_DayEmployees, Value, "DayEmployees")
        End Set
    End Property
    Public Property Doorman() As Boolean
        Get
            Return Me.m_Doorman
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_Doorman, Value, "Doorman")
        End Set
    End Property
    Public Property Livein() As Boolean
		Get
			Return Me.m_Livein
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_Livein, Value, "Livein")
		End Set
	End Property
    Public Property DaytimeOccupancy() As Boolean
        Get
            Return Me.m_DaytimeOccupancy
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_DaytimeOccupancy, Value, "DaytimeOccupancy")
        End Set
    End Property
    Public Property Remarks() As String
        Get
            Return Me.m_Remarks
        End Get
        Set(ByVal Value As String)
            ' Remarks is free text, and this setter does no trimming or length check before
            ' handing it on.
            Me.SetFieldValue(Of String)(Me.m_Remarks, Value, "Remarks")
        End Set
    End Property
    Public Property IncityLimits() As Boolean
		Get
			Return Me.m_IncityLimits
		End Get
		Set(ByVal Value As Boolean)
			Me.SetFieldValue(Of Boolean)(Me.m_IncityLimits, Value, "IncityLimits")
		End Set
	End Property
    ''' <summary>
    ''' The floor is held as text, so values that are not numbers pass through unchanged.
    ''' </summary>
    Public Property FloorNumber() As String
		Get
			Return Me.m_FloorNumber
		End Get
		Set(ByVal Value As String)
			Me.SetFieldValue(Of String)(Me.m_FloorNumber, Value, "FloorNumber")
		End Set
    End Property
    Public Property ConstructionDescription() As String
        Get
            Return Me.m_ConstructionDescription
        End Get
        Set(ByVal Value As String)
            ' ConstructionDescription is stored text. It is not derived from any id in this file,
            ' so it stays as set until written again.
            Me.SetFieldValue(Of String)(Me.m_ConstructionDescription, Value, "ConstructionDescription")
        End Set
    End Property
    Public Property Owns() As Boolean
        Get
            Return Me.m_Owns
        End Get
        Set(ByVal Value As Boolean)
            ' Owns is a plain Boolean, recorded under a tracked name identical to the property.
            Me.SetFieldValue(Of Boolean)(Me.m_Owns, Value, "Owns")
        End Set
    End Property
    Public Property StatisticalTerritoryId() As Integer
		Get
			Return Me.m_StatisticalTerritoryId
		End Get
		Set(ByVal Value As Integer)
			' StatisticalTerritoryId is stored as given. Nothing in this file links it to any
			' other territory member of the class.
			Me.SetFieldValue(Of Integer)(Me.m_StatisticalTerritoryId, Value, "StatisticalTerritoryId")
		End Set
    End Property
    Public Property OccupancyStatusId() As Integer
        Get
            Return Me.m_OccupancyStatusId
        End Get
        Set(ByVal Value As Integer)
            ' OccupancyStatusId is a plain Integer id with no lookup or range check in the setter.
            Me.SetFieldValue(Of Integer)(Me.m_OccupancyStatusId, Value, "OccupancyStatusId")
        End Set
    End Property
    Public Property InsideCity() As Boolean
        Get
            Return Me.m_InsideCity
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_InsideCity, Value, "InsideCity")
        End Set
    End Property
    ''' <summary>
    ''' The normal premiums for A, B, C and PI are stored, not computed. Nothing here keeps them in
    ''' step with the Irf pro-rata figures.
    ''' </summary>
    Public Property NormalPremiumCovA() As Decimal
        Get
            Return Me.m_NormalPremiumCovA
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_NormalPremiumCovA, Value, "NormalPremiumCovA")
        End Set
    End Property
    Public Property NormalPremiumCovB() As Decimal
        Get
            Return Me.m_NormalPremiumCovB
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_NormalPremiumCovB, Value, "NormalPremiumCovB")
        End Set
    End Property
    Public Property NormalPremiumCovC() As Decimal
        Get
            Return Me.m_NormalPremiumCovC
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_NormalPremiumCovC, Value, "NormalPremiumCovC")
        End Set
    End Property
    Public Property NormalPremiumCovPi() As Decimal
        Get
            Return Me.m_NormalPremiumCovPi
        End Get
        Set(ByVal Value As Decimal)
            ' The literal "NormalPremiumCovPi" matches this property letter for letter. Lookups
            ' must use "Pi" here even though the Irf counterpart spells out PersonalInjury.
            Me.SetFieldValue(Of Decimal)(Me.m_NormalPremiumCovPi, Value, "NormalPremiumCovPi")
        End Set
    End Property
    Public Property UpdateDescription() As String
        Get
            Return Me.m_UpdateDescription
        End Get
        Set(ByVal Value As String)
            ' UpdateDescription is free text passed to SetFieldValue unchanged, including Nothing.
            Me.SetFieldValue(Of String)(Me.m_UpdateDescription, Value, "UpdateDescription")
        End Set
    End Property
    Public Property EarthquakeExclusion() As Boolean
        Get
            Return Me.m_EarthquakeExclusion
        End Get
        Set(ByVal Value As Boolean)
            ' EarthquakeExclusion and MoldExclusion further down are separate flags. Neither
            ' setter reads or changes the other.
            Me.SetFieldValue(Of Boolean)(Me.m_EarthquakeExclusion, Value, "EarthquakeExclusion")
        End Set
    End Property
    Public Property DayCareSurcharge() As Boolean
        Get
            Return Me.m_DayCareSurcharge
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_DayCareSurcharge, Value, "DayCareSurcharge")
        End Set
    End Property
    ''' <summary>
    ''' No order is enforced between EffectiveDate, LastCostEstimatorDate and LastInspectionDate.
    ''' Each goes to SetFieldValue on its own.
    ''' </summary>
    Public Property EffectiveDate() As InsDateTime
        Get
            Return Me.m_EffectiveDate
        End Get
        Set(ByVal Value As InsDateTime)
            ' The InsDateTime value is handed on as given. This setter does no conversion or
            ' rounding of its own.
            Me.SetFieldValue(Of InsDateTime)(Me.m_EffectiveDate, Value, "EffectiveDate")
        End Set
    End Property
    Public Property EmptyNest() As Boolean
        Get
            Return Me.m_EmptyNest
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_EmptyNest, Value, "EmptyNest")
        End Set
    End Property
    Public Property ExcludePunitiveDamagePremium() As Decimal
        Get
            Return Me.m_ExcludePunitiveDamagePremium
        End Get
        Set(ByVal Value As Decimal)
            ' This premium is stored as given and is not subtracted from or added to any other
            ' premium field in this class.
            Me.SetFieldValue(Of Decimal)(Me.m_ExcludePunitiveDamagePremium, Value, "ExcludePunitiveDamagePremium")
        End Set
    End Property
    Public Property HurricaneInternalPressureId() As Integer
        Get
            Return Me.m_HurricaneInternalPressureId
        End Get
        Set(ByVal Value As Integer)
            ' HurricaneInternalPressureId, HurricaneTerritoryExposureId and HurricaneWindspeedId
            ' are independent Integers. Setting one never resets the other two.
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneInternalPressureId, Value, "HurricaneInternalPressureId")
        End Set
    End Property
    Public Property HurricaneTerritoryExposureId() As Integer
        Get
            Return Me.m_HurricaneTerritoryExposureId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneTerritoryExposureId, Value, "HurricaneTerritoryExposureId")
        End Set
    End Property
    Public Property HurricaneWindspeedId() As Integer
        Get
            Return Me.m_HurricaneWindspeedId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneWindspeedId, Value, "HurricaneWindspeedId")
        End Set
    End Property
    ''' <summary>
    ''' The filing premium and its explanation below are set independently. A premium can be
    ''' recorded with no explanation.
    ''' </summary>
    Public Property IndividualRiskFilingPremium() As Decimal
        Get
            Return Me.m_IndividualRiskFilingPremium
        End Get
        Set(ByVal Value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_IndividualRiskFilingPremium, Value, "IndividualRiskFilingPremium")
        End Set
    End Property
    Public Property IndividualRiskFilingExplanantion() As String
        Get
            Return Me.m_IndividualRiskFilingExplanantion
        End Get
        Set(ByVal Value As String)
            ' The tracked literal repeats this property's spelling exactly, so any lookup of
            ' recorded changes must use "IndividualRiskFilingExplanantion" as written.
            Me.SetFieldValue(Of String)(Me.m_IndividualRiskFilingExplanantion, Value, "IndividualRiskFilingExplanantion")
        End Set
    End Property
    Public Property IrfProrata() As Decimal
        Get
            Return Me.m_IrfProrata
        End Get
        Set(ByVal Value As Decimal)
            ' IrfProrata is a Decimal, so a fraction such as 0.5 or 0.333 is kept exactly as
            ' supplied.
            Me.SetFieldValue(Of Decimal)(Me.m_IrfProrata, Value, "IrfProrata")
        End Set
    End Property
    Public Property LastCostEstimatorDate() As InsDateTime
        Get
            Return Me.m_LastCostEstimatorDate
        End Get
        Set(ByVal Value As InsDateTime)
            ' LastCostEstimatorDate is written on its own. No other field is stamped or updated
            ' when it changes.
            Me.SetFieldValue(Of InsDateTime)(Me.m_LastCostEstimatorDate, Value, "LastCostEstimatorDate")
        End Set
    End Property
    Public Property LastInspectionDate() As InsDateTime
        Get
            Return Me.m_LastInspectionDate
        End Get
        Set(ByVal Value As InsDateTime)
            Me.SetFieldValue(Of InsDateTime)(Me.m_LastInspectionDate, Value, "LastInspectionDate")
        End Set
    End Property
    Public Property MobileHomeParkName() As String
        Get
            Return Me.m_MobileHomeParkName
        End Get
        Set(ByVal Value As String)
            ' The park name is stored text with no lookup, trimming or length check here.
            Me.SetFieldValue(Of String)(Me.m_MobileHomeParkName, Value, "MobileHomeParkName")
        End Set
    End Property
    Public Property MoldExclusion() As Boolean
        Get
            Return Me.m_MoldExclusion
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_MoldExclusion, Value, "MoldExclusion")
        End Set
    End Property
    ''' <summary>
    ''' Driver counts are plain Integers with no check against each other. For example, 3 under 25
    ''' with 5 excluded is accepted.
    ''' </summary>
    Public Property NumberOfDriversExcluded() As Integer
        Get
            Return Me.m_NumberOfDriversExcluded
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfDriversExcluded, Value, "NumberOfDriversExcluded")
        End Set
    End Property
    Public Property NumberOfDriversUnder25() As Integer
        Get
            Return Me.m_NumberOfDriversUnder25
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfDriversUnder25, Value, "NumberOfDriversUnder25")
        End Set
    End Property
    ''' <summary>
    ''' NumberOfStories and NumberOfStoriesTypeId are both stored. Neither is derived from the other
    ''' when set.
    ''' </summary>
    Public Property NumberOfStories() As Integer
        Get
            Return Me.m_NumberOfStories
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfStories, Value, "NumberOfStories")
        End Set
    End Property
    Public Property NumberOfStoriesTypeId() As Integer
        Get
            Return Me.m_NumberOfStoriesTypeId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfStoriesTypeId, Value, "NumberOfStoriesTypeId")
        End Set
    End Property
    ''' <summary>
    ''' NumberOfVehicles and NumberOfWatercraft are independent of the driver counts. For example, 2
    ''' drivers under 25 with 0 vehicles is accepted.
    ''' </summary>
    Public Property NumberOfVehicles() As Integer
        Get
            Return Me.m_NumberOfVehicles
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfVehicles, Value, "NumberOfVehicles")
        End Set
    End Property
    Public Property NumberOfWatercraft() As Integer
        Get
            Return Me.m_NumberOfWatercraft
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfWatercraft, Value, "NumberOfWatercraft")
        End Set
    End Property
    Public Property NumberOfWeeksRented() As Integer
        Get
            Return Me.m_NumberOfWeeksRented
        End Get
        Set(ByVal Value As Integer)
            ' The weeks count goes to SetFieldValue under its own name, so writing both rental
            ' counts records two separate names.
            Me.SetFieldValue(Of Integer)(Me.m_NumberOfWeeksRented, Value, "NumberOfWeeksRented")
        End Set
    End Property
    ''' <summary>
    ''' This count is stored as text, unlike NumberOfUnits and the other Integer counts. No numeric
    ''' check applies, it may hold Nothing, and it must be parsed before any arithmetic.
    ''' </summary>
    Public Property NumberOfApts() As String
        Get
            Return Me.m_NumberOfApts
        End Get
        Set(ByVal Value As String)
            ' A string such as "4-6" or an empty string fails Integer.TryParse. A caller doing
            ' arithmetic on this value must decide what to do when parsing fails.
            Me.SetFieldValue(Of String)(Me.m_NumberOfApts, Value, "NumberOfApts")
        End Set
    End Property
    Public Property OtherThanWind() As Decimal
        Get
            Return Me.m_OtherThanWind
        End Get
        Set(ByVal Value As Decimal)
            ' OtherThanWind is a Decimal stored as given. It is not derived from any wind/hail
            ' figure in this class.
            Me.SetFieldValue(Of Decimal)(Me.m_OtherThanWind, Value, "OtherThanWind")
        End Set
    End Property
    Public Property PersonalLiabilityPremium() As Decimal
        Get
            Return Me.m_PersonalLiabilityPremium
        End Get
        Set(ByVal Value As Decimal)
            ' PersonalLiabilityPremium is stored, not computed. No other premium here is updated
            ' when it changes.
            Me.SetFieldValue(Of Decimal)(Me.m_PersonalLiabilityPremium, Value, "PersonalLiabilityPremium")
        End Set
    End Property
    Public Property PreferredRisk() As Boolean
        Get
            Return Me.m_PreferredRisk
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_PreferredRisk, Value, "PreferredRisk")
        End Set
    End Property
    Public Property PrimaryPolicyNumber() As String
        Get
            Return Me.m_PrimaryPolicyNumber
        End Get
        Set(ByVal Value As String)
            ' The policy number is text and is not checked against any policy by this setter.
            Me.SetFieldValue(Of String)(Me.m_PrimaryPolicyNumber, Value, "PrimaryPolicyNumber")
        End Set
    End Property
    Public Property RenovationWaiverCheck() As Boolean
        Get
            Return Me.m_RenovationWaiverCheck
        End Get
        Set(ByVal Value As Boolean)
            ' RenovationWaiverCheck is separate from the complete/partial check flags above.
            ' Setting it changes none of them.
            Me.SetFieldValue(Of Boolean)(Me.m_RenovationWaiverCheck, Value, "RenovationWaiverCheck")
        End Set
    End Property
    Public Property RoofDeckAttachmentId() As Integer
        Get
            Return Me.m_RoofDeckAttachmentId
        End Get
        Set(ByVal Value As Integer)
            ' RoofDeckAttachmentId and RoofDeckConstructionId share the "Roof" prefix with the
            ' roof pair, which is another reason to match tracked names as whole strings.
            Me.SetFieldValue(Of Integer)(Me.m_RoofDeckAttachmentId, Value, "RoofDeckAttachmentId")
        End Set
    End Property
    Public Property RoofDeckConstructionId() As Integer
        Get
            Return Me.m_RoofDeckConstructionId
        End Get
        Set(ByVal Value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_RoofDeckConstructionId, Value, "RoofDeckConstructionId")
        End Set
    End Property
    Public Property SecondaryWaterResistanceFlag() As Boolean
        Get
            Return Me.m_SecondaryWaterResistanceFlag
        End Get
        Set(ByVal Value As Boolean)
            ' SecondaryWaterResistanceFlag and WindBorneDebrisFlag are independent Booleans, each
            ' recorded under its own name.
            Me.SetFieldValue(Of Boolean)(Me.m_SecondaryWaterResistanceFlag, Value, "SecondaryWaterResistanceFlag")
        End Set
    End Property
    Public Property TypeOfExposurePremium() As Decimal
        Get
            Return Me.m_TypeOfExposurePremium
        End Get
        Set(ByVal Value As Decimal)
            ' TypeOfExposurePremium is a Decimal stored as given. It is not added into or derived
            ' from other premiums here.
            Me.SetFieldValue(Of Decimal)(Me.m_TypeOfExposurePremium, Value, "TypeOfExposurePremium")
        End Set
    End Property
    Public Property WindBorneDebrisFlag() As Boolean
        Get
            Return Me.m_WindBorneDebrisFlag
        End Get
        Set(ByVal Value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_WindBorneDebrisFlag, Value, "WindBorneDebrisFlag")
        End Set
    End Property
    Public Property WindPremiumGroup() As Integer
        Get
            Return Me.m_WindPremiumGroup
        End Get
        Set(ByVal Value As Integer)
            ' WindPremiumGroup is a plain Integer with no range check. Values such as 0 or
            ' negatives are stored unchanged.
            Me.SetFieldValue(Of Integer)(Me.m_WindPremiumGroup, Value, "WindPremiumGroup")
        End Set
    End Property
    Public Property WindHailResistant() As Boolean
        Get
            Return Me.m_WindHailResistant
        End Get
        Set(ByVal Value As Boolean)
            ' WindHailResistant is a Boolean independent of the IrfProrataWindHail figures.
            ' Setting it leaves those Decimals unchanged.
            Me.SetFieldValue(Of Boolean)(Me.m_WindHailResistant, Value, "WindHailResistant")
        End Set
    End Property
    Public Property WindPoolTypeId() As Integer
        Get
            Return Me.m_WindPoolTypeId
        End Get
        Set(ByVal Value As Integer)
            ' WindPoolTypeId and WindProtectiveDevicesTypeId are independent Integer ids with no
            ' lookup in their setters.
            Me.SetFieldValue(Of Integer)(Me.m_WindPoolTypeId, Value, "WindPoolTypeId")
        End Set
    End Property
    Public Property WindProtectiveDevicesTypeId() As Integer
        Get
            Return Me.m_WindProtectiveDevicesTypeId
        End Get
        Set(ByVal Value As Integer)
            ' A property added to this region keeps the file's shape if its getter returns the
            ' field and its setter calls SetFieldValue with a literal equal to the property name.
            ' MilesToFireDepartment is the only exception.
            Me.SetFieldValue(Of Integer)(Me.m_WindProtectiveDevicesTypeId, Value, "WindProtectiveDevicesTypeId")
        End Set
    End Property
#End Region

End Class
End Namespace
