Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums

Namespace Objects
    Partial Public Class CoverageDetail
        Inherits InsPolicyDetailTableObject
#Region " DataMember Properties "

        ''' <summary>
        ''' Every property in this class stores its value through SetFieldValue, passing the backing
        ''' field, the new value, the property name and True. Assigning an m_ field directly skips
        ''' SetFieldValue, so a new property should follow the same pattern.
        ''' </summary>
        Public Property HasElectricCurrents() As Boolean
            Get
                ' The getter hands back the backing field directly, so a read never passes through
                ' SetFieldValue and has no side effect in this class. Only the setter path
                ' involves the base call.
                Return m_HasElectricCurrents
            End Get
            Set(value As Boolean)
                ' The property name is passed as a string literal, which the compiler does not
                ' check. Renaming the property leaves this text behind, unlike the NameOf form
                ' used further down.
                SetFieldValue(m_HasElectricCurrents, value, "HasElectricCurrents", True)
            End Set
        End Property

        ''' <summary>
        ''' The empty parentheses after the name are optional in Visual Basic and do not make this a
        ''' parameterized property. IsEmployeeOwned() declares the same kind of member as the forms
        ''' without parentheses further down.
        ''' </summary>
        Public Property IsEmployeeOwned() As Boolean
            Get
                Return m_IsEmployeeOwned
            End Get
            Set(value As Boolean)
                ' The fourth argument is True here, as it is in every setter in this class. A new
                ' property that passed False would be handled differently from all of its
                ' neighbours.
                SetFieldValue(m_IsEmployeeOwned, value, "IsEmployeeOwned", True)
            End Set
        End Property

        ''' <summary>
        ''' IsLeasedRented and IsToolsLeasedOrRented pass different backing fields to SetFieldValue,
        ''' so this setter does not touch the tools flag. A caller that means both must set both.
        ''' </summary>
        Public Property IsLeasedRented() As Boolean
            Get
                Return m_IsLeasedRented
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsLeasedRented, value, "IsLeasedRented", True)
            End Set
        End Property

        ''' <summary>
        ''' Under Option Strict Off, assigning a number to this Boolean converts 0 to False and any
        ''' other number to True. A string such as "yes" makes the conversion throw
        ''' InvalidCastException before SetFieldValue is reached.
        ''' </summary>
        Public Property HasScheduleOnFile() As Boolean
            Get
                Return m_HasScheduleOnFile
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasScheduleOnFile, value, "HasScheduleOnFile", True)
            End Set
        End Property

        ''' <summary>
        ''' HasBoomRestriction is a bare flag with no companion value required by this class.
        ''' Setting it does not read or write OperatingRadius, WithinMiles or any other field.
        ''' </summary>
        Public Property HasBoomRestriction() As Boolean
            Get
                Return m_HasBoomRestriction
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasBoomRestriction, value, "HasBoomRestriction", True)
            End Set
        End Property

        ''' <summary>
        ''' NameOf yields "HasOverrideDepositPremium" at compile time, so a rename also updates the
        ''' name passed to SetFieldValue.
        ''' </summary>
        Public Property HasOverrideDepositPremium As Boolean
            Get
                ' The flag is held on its own, and this getter reads only it. OverrideComment
                ' lives in a separate field that this setter does not clear when the flag goes
                ' back to False, so a stale comment can remain beside a False flag.
                Return m_HasOverrideDepositPremium
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasOverrideDepositPremium, value, NameOf(HasOverrideDepositPremium), True)
            End Set
        End Property
        Public Property OverrideDepositPremiumReasonTypeId As Integer
            Get
                Return m_StorageContainerTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StorageContainerTypeId, value, NameOf(OverrideDepositPremiumReasonTypeId), True)
            End Set
        End Property
        ''' <summary>
        ''' The value is passed through unchanged. Nothing, empty and whitespace-only text reach
        ''' SetFieldValue as given, since this setter does no trimming or length check.
        ''' </summary>
        Public Property OverrideComment As String
            Get
                ' The getter returns the stored reference as is. If Nothing reached the field,
                ' callers must test for Nothing before using string members such as Length or Trim
                ' on the result.
                Return m_OverrideComment
            End Get
            Set(value As String)
                SetFieldValue(m_OverrideComment, value, NameOf(OverrideComment), True)
            End Set
        End Property

        ''' <summary>
        ''' Any Integer is accepted here, including zero and negative values. The same holds for
        ''' every Integer property in this class.
        ''' </summary>
        Public Property Year() As Integer
            Get
                ' Year is an Integer, so text from a form must be converted first. CInt("75")
                ' gives 75, while CInt("") throws InvalidCastException, so empty input needs its
                ' own branch before this property is assigned.
                Return m_Year
            End Get
            Set(value As Integer)
                ' The name here is a literal, so code that searches for NameOf usages to find
                ' every SetFieldValue call will miss this one. Check both forms when tracing which
                ' names reach the base method.
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        ''' <summary>
        ''' Model is kept in its own field apart from Make, VIN and SerialNumber. Updating the
        ''' description of a whole unit means setting each of these properties, since none of the
        ''' setters writes the others.
        ''' </summary>
        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property

        ''' <summary>
        ''' SerialNumber is a String, so leading zeros survive: "00731" is passed on as written,
        ''' whereas converting it to a number first would reduce it to 731 and lose the two zeros.
        ''' </summary>
        Public Property SerialNumber() As String
            Get
                Return m_SerialNumber
            End Get
            Set(value As String)
                SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' LoanedToOthersAtJobsite is a single flag. Nothing in this class records to whom or for
        ''' how long, and the setter writes a different field from IsLeasedRented.
        ''' </summary>
        Public Property LoanedToOthersAtJobsite() As Boolean
            Get
                Return m_LoanedToOthersAtJobsite
            End Get
            Set(value As Boolean)
                SetFieldValue(m_LoanedToOthersAtJobsite, value, "LoanedToOthersAtJobsite", True)
            End Set
        End Property

        ''' <summary>
        ''' OperatingRadius, WithinMiles and RadiusTypeId each have their own backing field, so
        ''' setting one never changes the others.
        ''' </summary>
        Public Property OperatingRadius() As Integer
            Get
                ' OperatingRadius keeps whole units only, and the conversion chosen before the
                ' assignment decides the result. Fix(12.7) gives 12 by truncation, while
                ' CInt(12.7) gives 13 by rounding, so a caller must pick one on purpose.
                Return m_OperatingRadius
            End Get
            Set(value As Integer)
                ' No check ties OperatingRadius to WithinMiles. A radius of 50 with WithinMiles
                ' set to 100 is passed to SetFieldValue exactly as given, and any rule between the
                ' two must live in the caller.
                SetFieldValue(m_OperatingRadius, value, "OperatingRadius", True)
            End Set
        End Property

        ''' <summary>
        ''' HasLoadingUnloading and LoadingChargeTypeId use separate fields. Setting this flag to
        ''' False does not reset the charge type id, so the old id stays beside the cleared flag
        ''' unless the caller resets it as well.
        ''' </summary>
        Public Property HasLoadingUnloading() As Boolean
            Get
                Return m_HasLoadingUnloading
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasLoadingUnloading, value, "HasLoadingUnloading", True)
            End Set
        End Property

        ''' <summary>
        ''' WithinMiles has the Integer range of the other counts. Adding two large figures, such as
        ''' 2,000,000,000 + 500,000,000, throws OverflowException while Visual Basic integer
        ''' overflow checks are on, as they are by default.
        ''' </summary>
        Public Property WithinMiles() As Integer
            Get
                Return m_WithinMiles
            End Get
            Set(value As Integer)
                SetFieldValue(m_WithinMiles, value, "WithinMiles", True)
            End Set
        End Property

        ''' <summary>
        ''' City is stored as given, and nothing here ties it to StateId.
        ''' </summary>
        Public Property City() As String
            Get
                ' City is text while StateId is a number, so comparing two stored cities follows
                ' string rules. Under Option Compare Binary, "Springfield" = "springfield" is
                ' False, so case matters in any lookup that uses this value.
                Return m_City
            End Get
            Set(value As String)
                SetFieldValue(m_City, value, "City", True)
            End Set
        End Property

        ''' <summary>
        ''' StateId is an Integer id whose values are not interpreted here. Zero and negative
        ''' numbers reach SetFieldValue like any other value.
        ''' </summary>
        Public Property StateId() As Integer
            Get
                Return m_StateId
            End Get
            Set(value As Integer)
                SetFieldValue(m_StateId, value, "StateId", True)
            End Set
        End Property

        ''' <summary>
        ''' Each Excluded flag in this group passes its own field to SetFieldValue. Marking
        ''' livestock or poultry as excluded does not mark liquor, tobacco, furs or eggs, and a
        ''' caller that needs several exclusions must set each property.
        ''' </summary>
        Public Property ExcludedLivestockOrPoultry() As Boolean
            Get
                Return m_ExcludedLivestockOrPoultry
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludedLivestockOrPoultry, value, "ExcludedLivestockOrPoultry", True)
            End Set
        End Property

        Public Property ExcludedLiquor() As Boolean
            Get
                Return m_ExcludedLiquor
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludedLiquor, value, "ExcludedLiquor", True)
            End Set
        End Property

        Public Property ExcludedTobacco() As Boolean
            Get
                Return m_ExcludedTobacco
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludedTobacco, value, "ExcludedTobacco", True)
            End Set
        End Property

        Public Property ExcludedFursOrFurTrimmedGarments() As Boolean
            Get
                Return m_ExcludedFursOrFurTrimmedGarments
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludedFursOrFurTrimmedGarments, value, "ExcludedFursOrFurTrimmedGarments", True)
            End Set
        End Property

        ''' <summary>
        ''' ExcludedEggs is separate from ExcludedLivestockOrPoultry. Setting the poultry flag in
        ''' this class does not imply the eggs flag, and the reverse does not hold either.
        ''' </summary>
        Public Property ExcludedEggs() As Boolean
            Get
                Return m_ExcludedEggs
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludedEggs, value, "ExcludedEggs", True)
            End Set
        End Property

        ''' <summary>
        ''' Make, Model, VIN and SerialNumber are plain strings with no format or length check in
        ''' this class.
        ''' </summary>
        Public Property Make() As String
            Get
                Return m_Make
            End Get
            Set(value As String)
                SetFieldValue(m_Make, value, "Make", True)
            End Set
        End Property

        ''' <summary>
        ''' VIN is stored as the caller passes it, with no case folding. A lower-case and an
        ''' upper-case spelling of the same characters therefore count as different text under a
        ''' binary comparison.
        ''' </summary>
        Public Property VIN() As String
            Get
                Return m_VIN
            End Get
            Set(value As String)
                SetFieldValue(m_VIN, value, "VIN", True)
            End Set
        End Property

        ''' <summary>
        ''' ShippedFrom and ShippedTo are free-text places. They sit beside ShippedFromDate and
        ''' ShippedToDate, and this class does not check them against those dates or against each
        ''' other.
        ''' </summary>
        Public Property ShippedFrom() As String
            Get
                Return m_ShippedFrom
            End Get
            Set(value As String)
                SetFieldValue(m_ShippedFrom, value, "ShippedFrom", True)
            End Set
        End Property

        Public Property ShippedTo() As String
            Get
                Return m_ShippedTo
            End Get
            Set(value As String)
                SetFieldValue(m_ShippedTo, value, "ShippedTo", True)
            End Set
        End Property

        ''' <summary>
        ''' NumberOfShipments is stored as an Integer with no lower bound, so zero and negative
        ''' counts pass through to SetFieldValue.
        ''' </summary>
        Public Property NumberOfShipments() As Integer
            Get
                Return m_NumberOfShipments
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfShipments, value, "NumberOfShipments", True)
            End Set
        End Property
        ''' <summary>
        ''' NumberOfVehicles is an Integer, while several counts later in the class are Short or
        ''' Byte. The same source number can therefore fit here yet overflow when assigned to one of
        ''' the narrower count properties.
        ''' </summary>
        Public Property NumberOfVehicles As Integer
            Get
                Return m_NumberOfVehicles
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfVehicles, value, NameOf(NumberOfVehicles), True)
            End Set
        End Property

        Public Property NumberOfSalesRepresentatives As Integer
            Get
                Return m_NumberOfSalesRepresentatives
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfSalesRepresentatives, value, NameOf(NumberOfSalesRepresentatives), True)
            End Set
        End Property

        ''' <summary>
        ''' The Set block omits its parameter list, so Visual Basic supplies the implicit parameter
        ''' Value, typed as the property's type, Integer. It behaves like the Set(value As Integer)
        ''' blocks around it. DaysOfLossExtension and PeriodOfLossExtensionDays write separate
        ''' fields.
        ''' </summary>
        Public Property DaysOfLossExtension As Integer
            Get
                Return m_DaysOfLossExtension
            End Get
            Set
                SetFieldValue(m_DaysOfLossExtension, Value, NameOf(DaysOfLossExtension), True)
            End Set
        End Property

        ''' <summary>
        ''' HasInventoryShortageEndorsement and IsInventoryShortageEndorsement write different
        ''' fields, so each must be set on its own. The same holds for the
        ''' HasFloodEarthMovementExclusion / IsFloodEarthMovementExclusion pair and the
        ''' HasLeakageOfRefrigerantExclusion / IsLeakageOfRefrigerantExclusion pair.
        ''' </summary>
        Public Property HasInventoryShortageEndorsement As Boolean
            Get
                Return m_HasInventoryShortageEndorsement
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasInventoryShortageEndorsement, value, NameOf(HasInventoryShortageEndorsement), True)
            End Set
        End Property
        Public Property HasFloodEarthMovementExclusion As Boolean
            Get
                Return m_HasFloodEarthMovementExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasFloodEarthMovementExclusion, value, NameOf(HasFloodEarthMovementExclusion), True)
            End Set
        End Property
        Public Property HasLeakageOfRefrigerantExclusion As Boolean
            Get
                Return m_HasLeakageOfRefrigerantExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasLeakageOfRefrigerantExclusion, value, NameOf(HasLeakageOfRefrigerantExclusion), True)
            End Set
        End Property
        ''' <summary>
        ''' NumberOfHoles and NumberOfCarts are unrelated Integers. No ratio or limit between them
        ''' is kept here, so 18 holes with 0 carts or 9 holes with 200 carts are both accepted.
        ''' </summary>
        Public Property NumberOfHoles As Integer
            Get
                Return m_NumberOfHoles
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfHoles, value, NameOf(NumberOfHoles), True)
            End Set
        End Property
        Public Property NumberOfCarts As Integer
            Get
                Return m_NumberOfCarts
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfCarts, value, NameOf(NumberOfCarts), True)
            End Set
        End Property
        ''' <summary>
        ''' ExcludeEarthquake is a field of its own, apart from
        ''' EarthquakeBuildingClassificationTypeId and EarthquakeZone. Setting one never changes the
        ''' others.
        ''' </summary>
        Public Property ExcludeEarthquake As Boolean
            Get
                Return m_ExcludeEarthquake
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeEarthquake, value, NameOf(ExcludeEarthquake), True)
            End Set
        End Property
        ''' <summary>
        ''' The 500 is part of the identifier only. This property is a plain Boolean and holds no
        ''' distance value, so changing a distance elsewhere has no effect on it.
        ''' </summary>
        Public Property WaiveElectricalPowerSupply500FootLimit As Boolean
            Get
                Return m_WaiveElectricalPowerSupply500FootLimit
            End Get
            Set(value As Boolean)
                SetFieldValue(m_WaiveElectricalPowerSupply500FootLimit, value, NameOf(WaiveElectricalPowerSupply500FootLimit), True)
            End Set
        End Property
        Public Property HasProductionEquipmentExclusion As Boolean
            Get
                Return m_HasProductionEquipmentExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasProductionEquipmentExclusion, value, NameOf(HasProductionEquipmentExclusion), True)
            End Set
        End Property

        ''' <summary>
        ''' HasCalendarDatetimeFailureExclusion is a Boolean flag, not a date. It does not use the
        ''' InsDateTime type that ShippedFromDate, ShippedToDate and UnderwrittenDate use.
        ''' </summary>
        Public Property HasCalendarDatetimeFailureExclusion As Boolean
            Get
                Return m_HasCalendarDatetimeFailureExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasCalendarDatetimeFailureExclusion, value, NameOf(HasCalendarDatetimeFailureExclusion), True)
            End Set
        End Property
        ''' <summary>
        ''' Days and hours live in separate fields and are not combined here. A span of 2 days and
        ''' 12 hours is stored as 2 and 12, not as 60 hours.
        ''' </summary>
        Public Property EndOfCoverageFollowingLossDays As Integer
            Get
                Return m_EndOfCoverageFollowingLossDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_EndOfCoverageFollowingLossDays, value, NameOf(EndOfCoverageFollowingLossDays), True)
            End Set
        End Property


        ''' <summary>
        ''' Hours are not bounded to 0 through 23 here. Thirty hours is stored as 30 rather than
        ''' being rolled into an extra day in EndOfCoverageFollowingLossDays.
        ''' </summary>
        Public Property EndOfCoverageFollowingLossHours As Integer
            Get
                Return m_EndOfCoverageFollowingLossHours
            End Get
            Set(value As Integer)
                SetFieldValue(m_EndOfCoverageFollowingLossHours, value, NameOf(EndOfCoverageFollowingLossHours), True)
            End Set
        End Property
        ''' <summary>
        ''' Only whole hours can be stored, because Integer holds no fractional part.
        ''' </summary>
        Public Property WaitingPeriodHours As Integer
            Get
                ' This property counts hours, and this class converts nothing from days. A
                ' three-day wait must therefore be set as 72, since 3 would be read as three
                ' hours.
                Return m_WaitingPeriodHours
            End Get
            Set(value As Integer)
                SetFieldValue(m_WaitingPeriodHours, value, NameOf(WaitingPeriodHours), True)
            End Set
        End Property
        ''' <summary>
        ''' InterruptionByCivilAuthorityDays counts days only. Unlike
        ''' EndOfCoverageFollowingLossDays, it has no paired hours property, so a part day cannot be
        ''' expressed here.
        ''' </summary>
        Public Property InterruptionByCivilAuthorityDays As Integer
            Get
                Return m_InterruptionByCivilAuthorityDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_InterruptionByCivilAuthorityDays, value, NameOf(InterruptionByCivilAuthorityDays), True)
            End Set
        End Property
        ''' <summary>
        ''' PeriodOfLossExtensionDays is a third day count beside DaysOfLossExtension and
        ''' InterruptionByCivilAuthorityDays. Each setter writes its own field, so a value set on
        ''' one is not seen through the others.
        ''' </summary>
        Public Property PeriodOfLossExtensionDays As Integer
            Get
                Return m_PeriodOfLossExtensionDays
            End Get
            Set(value As Integer)
                SetFieldValue(m_PeriodOfLossExtensionDays, value, NameOf(PeriodOfLossExtensionDays), True)
            End Set
        End Property

        ''' <summary>
        ''' ExcludeOverheadTransmissionLines and WaiveElectricalPowerSupply500FootLimit are separate
        ''' flags with separate fields. Nothing here prevents any combination of the two.
        ''' </summary>
        Public Property ExcludeOverheadTransmissionLines As Boolean
            Get
                Return m_ExcludeOverheadTransmissionLines
            End Get
            Set(value As Boolean)
                SetFieldValue(m_ExcludeOverheadTransmissionLines, value, NameOf(ExcludeOverheadTransmissionLines), True)
            End Set
        End Property
        ''' <summary>
        ''' CurrentHardware and UpgradeHardware are free text stored as given, and nothing compares
        ''' one with the other.
        ''' </summary>
        Public Property CurrentHardware As String
            Get
                Return m_CurrentHardware
            End Get
            Set(value As String)
                SetFieldValue(m_CurrentHardware, value, NameOf(CurrentHardware), True)
            End Set
        End Property
        Public Property UpgradeHardware As String
            Get
                Return m_UpgradeHardware
            End Get
            Set(value As String)
                SetFieldValue(m_UpgradeHardware, value, NameOf(UpgradeHardware), True)
            End Set
        End Property
        ''' <summary>
        ''' IsEmployeeTools and IsEmployeeOwned pass different fields to SetFieldValue. Setting one
        ''' leaves the other as it was in this class.
        ''' </summary>
        Public Property IsEmployeeTools As Boolean
            Get
                Return m_IsEmployeeTools
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsEmployeeTools, value, NameOf(IsEmployeeTools), True)
            End Set
        End Property
        ''' <summary>
        ''' IsToolsLeasedOrRented may be True together with IsEmployeeTools. Nothing here forces one
        ''' ownership flag to clear another.
        ''' </summary>
        Public Property IsToolsLeasedOrRented As Boolean
            Get
                Return m_IsToolsLeasedOrRented
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsToolsLeasedOrRented, value, NameOf(IsToolsLeasedOrRented), True)
            End Set
        End Property

        ''' <summary>
        ''' IsIndoor and IsCoveredUnderFlood are independent flags. Neither setter reads the other,
        ''' so an indoor item may be marked flood-covered or not.
        ''' </summary>
        Public Property IsIndoor As Boolean
            Get
                Return m_IsIndoor
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsIndoor, value, NameOf(IsIndoor), True)
            End Set
        End Property

        ''' <summary>
        ''' IsCoveredUnderFlood is also apart from HasFloodEarthMovementExclusion and
        ''' IsFloodEarthMovementExclusion. This class allows coverage and an exclusion flag to be
        ''' True at once.
        ''' </summary>
        Public Property IsCoveredUnderFlood As Boolean
            Get
                Return m_IsCoveredUnderFlood
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsCoveredUnderFlood, value, NameOf(IsCoveredUnderFlood), True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps exact cents, so 1234.56 is stored without binary rounding error.
        ''' </summary>
        Public Property EarnedWarehouseCharges As Decimal
            Get
                Return m_EarnedWarehouseCharges
            End Get
            Set(value As Decimal)
                ' Under Option Strict On, a literal such as 1234.56 is a Double and cannot be
                ' assigned here implicitly. Write 1234.56D, or pass the value through CDec, before
                ' setting this property.
                SetFieldValue(m_EarnedWarehouseCharges, value, NameOf(EarnedWarehouseCharges), True)
            End Set
        End Property

        ''' <summary>
        ''' IsInventoryShortageEndorsement has its own field, distinct from
        ''' HasInventoryShortageEndorsement's. Code reading one to decide on the other sees only
        ''' what was set on it.
        ''' </summary>
        Public Property IsInventoryShortageEndorsement As Boolean
            Get
                Return m_IsInventoryShortageEndorsement
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsInventoryShortageEndorsement, value, NameOf(IsInventoryShortageEndorsement), True)
            End Set
        End Property

        ''' <summary>
        ''' IsFloodEarthMovementExclusion writes a different field from
        ''' HasFloodEarthMovementExclusion, so the two can disagree if only one is assigned.
        ''' </summary>
        Public Property IsFloodEarthMovementExclusion As Boolean
            Get
                Return m_IsFloodEarthMovementExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsFloodEarthMovementExclusion, value, NameOf(IsFloodEarthMovementExclusion), True)
            End Set
        End Property

        ''' <summary>
        ''' IsLeakageOfRefrigerantExclusion and HasLeakageOfRefrigerantExclusion are likewise stored
        ''' apart, and this setter does not touch the other field.
        ''' </summary>
        Public Property IsLeakageOfRefrigerantExclusion As Boolean
            Get
                Return m_IsLeakageOfRefrigerantExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsLeakageOfRefrigerantExclusion, value, NameOf(IsLeakageOfRefrigerantExclusion), True)
            End Set
        End Property

        ''' <summary>
        ''' HasWeightOfLoadExclusion is unrelated to IsWeightOfIceSleetSnow further down. Each has
        ''' its own field and setter.
        ''' </summary>
        Public Property HasWeightOfLoadExclusion As Boolean
            Get
                Return m_HasWeightOfLoadExclusion
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasWeightOfLoadExclusion, value, NameOf(HasWeightOfLoadExclusion), True)
            End Set
        End Property

        ''' <summary>
        ''' ShippedFromDate and ShippedToDate are stored independently. Nothing here checks that the
        ''' from date comes before the to date.
        ''' </summary>
        Public Property ShippedFromDate As InsDateTime
            Get
                Return m_ShippedFromDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ShippedFromDate, value, NameOf(ShippedFromDate), True)
            End Set
        End Property

        Public Property ShippedToDate As InsDateTime
            Get
                Return m_ShippedToDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_ShippedToDate, value, NameOf(ShippedToDate), True)
            End Set
        End Property
        ''' <summary>
        ''' PropertyClassificationTypeId is an Integer id that this class does not check against any
        ''' list. An unknown id is passed through like a known one.
        ''' </summary>
        Public Property PropertyClassificationTypeId As Integer
            Get
                Return m_PropertyClassificationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PropertyClassificationTypeId, value, NameOf(PropertyClassificationTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' HasWaiverOfSubrogation is a standalone flag. Setting it requires no other property to be
        ''' filled in this class.
        ''' </summary>
        Public Property HasWaiverOfSubrogation As Boolean
            Get
                Return m_HasWaiverOfSubrogation
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasWaiverOfSubrogation, value, NameOf(HasWaiverOfSubrogation), True)
            End Set
        End Property

        ''' <summary>
        ''' IsFairways, IsGreens, IsTees and IsTrees each use their own field. Setting one does not
        ''' change the others or NumberOfHoles.
        ''' </summary>
        Public Property IsFairways As Boolean
            Get
                Return m_IsFairways
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsFairways, value, NameOf(IsFairways), True)
            End Set
        End Property

        Public Property IsGreens As Boolean
            Get
                Return m_IsGreens
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsGreens, value, NameOf(IsGreens), True)
            End Set
        End Property

        Public Property IsTees As Boolean
            Get
                Return m_IsTees
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsTees, value, NameOf(IsTees), True)
            End Set
        End Property

        Public Property IsTrees As Boolean
            Get
                Return m_IsTrees
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsTrees, value, NameOf(IsTrees), True)
            End Set
        End Property

        ''' <summary>
        ''' The covered-holes values are plain strings. Nothing here parses them or checks them
        ''' against NumberOfHoles or the IsFairways, IsGreens, IsTees and IsTrees flags.
        ''' </summary>
        Public Property CoveredHolesFairways As String
            Get
                Return m_CoveredHolesFairways
            End Get
            Set(value As String)
                SetFieldValue(m_CoveredHolesFairways, value, NameOf(CoveredHolesFairways), True)
            End Set
        End Property

        Public Property CoveredHolesGreens As String
            Get
                Return m_CoveredHolesGreens
            End Get
            Set(value As String)
                SetFieldValue(m_CoveredHolesGreens, value, NameOf(CoveredHolesGreens), True)
            End Set
        End Property

        Public Property CoveredHolesTees As String
            Get
                Return m_CoveredHolesTees
            End Get
            Set(value As String)
                SetFieldValue(m_CoveredHolesTees, value, NameOf(CoveredHolesTees), True)
            End Set
        End Property

        Public Property CoveredHolesTrees As String
            Get
                Return m_CoveredHolesTrees
            End Get
            Set(value As String)
                SetFieldValue(m_CoveredHolesTrees, value, NameOf(CoveredHolesTrees), True)
            End Set
        End Property


        ''' <summary>
        ''' TenantNumber is an Integer, so leading zeros are lost: "0042" converted with CInt
        ''' becomes 42. Any caller that must keep the written form has to store it as text
        ''' elsewhere.
        ''' </summary>
        Public Property TenantNumber As Integer
            Get
                Return m_TenantNumber
            End Get
            Set(value As Integer)
                SetFieldValue(m_TenantNumber, value, NameOf(TenantNumber), True)
            End Set
        End Property

        ''' <summary>
        ''' DoesYardRateApplyTypeId is an Integer id rather than a Boolean. A yes or no answer must
        ''' be mapped to an id before it is set, and this class does no such mapping.
        ''' </summary>
        Public Property DoesYardRateApplyTypeId As Integer
            Get
                Return m_DoesYardRateApplyTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DoesYardRateApplyTypeId, value, NameOf(DoesYardRateApplyTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' LoadingChargeTypeId can be set while HasLoadingUnloading is False. Neither setter checks
        ''' the other.
        ''' </summary>
        Public Property LoadingChargeTypeId As Integer
            Get
                Return m_LoadingChargeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LoadingChargeTypeId, value, NameOf(LoadingChargeTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' ExtendNonOwnershipRatingTypeId is an Integer id, stored without range or list checks
        ''' like the other TypeId properties of type Integer.
        ''' </summary>
        Public Property ExtendNonOwnershipRatingTypeId As Integer
            Get
                Return m_ExtendNonOwnershipRatingTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ExtendNonOwnershipRatingTypeId, value, NameOf(ExtendNonOwnershipRatingTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' IsLegalLiability is one flag with its own field. Nothing here ties it to IsIncludeTheft
        ''' or any other coverage flag.
        ''' </summary>
        Public Property IsLegalLiability As Boolean
            Get
                Return m_IsLegalLiability
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsLegalLiability, value, NameOf(IsLegalLiability), True)
            End Set
        End Property

        ''' <summary>
        ''' HasJobSpecificCertificateOfInsurance is a flag only. No certificate text or reference is
        ''' held with it in this class.
        ''' </summary>
        Public Property HasJobSpecificCertificateOfInsurance As Boolean
            Get
                Return m_HasJobSpecificCertificateOfInsurance
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasJobSpecificCertificateOfInsurance, value, NameOf(HasJobSpecificCertificateOfInsurance), True)
            End Set
        End Property

        ''' <summary>
        ''' SpecialProvisions is stored as given, so line breaks and surrounding spaces in the text
        ''' remain part of the value.
        ''' </summary>
        Public Property SpecialProvisions As String
            Get
                Return m_SpecialProvisions
            End Get
            Set(value As String)
                SetFieldValue(m_SpecialProvisions, value, NameOf(SpecialProvisions), True)
            End Set
        End Property

        ''' <summary>
        ''' Decimal keeps fractional wage rates exactly, unlike the Integer Payroll below.
        ''' </summary>
        Public Property WageRate As Decimal
            Get
                ' With Decimal, 18.75 * 40 gives exactly 750.00. Repeated Double products can
                ' carry binary error into totals, which is why the type matters when wage figures
                ' are multiplied.
                Return m_WageRate
            End Get
            Set(value As Decimal)
                SetFieldValue(m_WageRate, value, NameOf(WageRate), True)
            End Set
        End Property

        ''' <summary>
        ''' EarthquakeBuildingClassificationTypeId is an Integer id, while EarthquakeZone is a
        ''' String. The two are set separately and not checked against each other.
        ''' </summary>
        Public Property EarthquakeBuildingClassificationTypeId As Integer
            Get
                Return m_EarthquakeBuildingClassificationTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_EarthquakeBuildingClassificationTypeId, value, NameOf(EarthquakeBuildingClassificationTypeId), True)
            End Set
        End Property

        Public Property DescriptionOfOperationsTypeId As Integer
            Get
                Return m_DescriptionOfOperationsTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_DescriptionOfOperationsTypeId, value, NameOf(DescriptionOfOperationsTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' LiquorLiabilityClassCodeTypeId is independent of ExcludedLiquor. Setting a class code
        ''' does not clear the exclusion flag.
        ''' </summary>
        Public Property LiquorLiabilityClassCodeTypeId As Integer
            Get
                Return m_LiquorLiabilityClassCodeTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_LiquorLiabilityClassCodeTypeId, value, NameOf(LiquorLiabilityClassCodeTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' IsIncludeTheft is a plain flag. Setting it does not alter any limited-perils flag in
        ''' this class.
        ''' </summary>
        Public Property IsIncludeTheft As Boolean
            Get
                Return m_IsIncludeTheft
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsIncludeTheft, value, NameOf(IsIncludeTheft), True)
            End Set
        End Property

        ''' <summary>
        ''' NumberOfInspections is an Integer with no lower bound here, so zero and negative counts
        ''' reach SetFieldValue.
        ''' </summary>
        Public Property NumberOfInspections As Integer
            Get
                Return m_NumberOfInspections
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfInspections, value, NameOf(NumberOfInspections), True)
            End Set
        End Property

        ''' <summary>
        ''' IsOverrideNumberOfInspections is not set by the NumberOfInspections setter. A caller
        ''' that changes the count by hand must set this flag itself when the override matters.
        ''' </summary>
        Public Property IsOverrideNumberOfInspections As Boolean
            Get
                Return m_IsOverrideNumberOfInspections
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsOverrideNumberOfInspections, value, NameOf(IsOverrideNumberOfInspections), True)
            End Set
        End Property
        ''' <summary>
        ''' Receipts is an Integer, so it holds whole units up to 2,147,483,647. A Decimal converted
        ''' with CInt rounds to even: 1234.5 becomes 1234 and 1235.5 becomes 1236.
        ''' </summary>
        Public Property Receipts As Integer
            Get
                Return m_Receipts
            End Get
            Set(value As Integer)
                SetFieldValue(m_Receipts, value, NameOf(Receipts), True)
            End Set
        End Property
        ''' <summary>
        ''' TypeOfCustomFarming is free text. It is not checked against Receipts, Payroll or
        ''' Business, which sit in their own fields.
        ''' </summary>
        Public Property TypeOfCustomFarming As String
            Get
                Return m_TypeOfCustomFarming
            End Get
            Set(value As String)
                SetFieldValue(m_TypeOfCustomFarming, value, NameOf(TypeOfCustomFarming), True)
            End Set
        End Property

        ''' <summary>
        ''' Payroll has the same Integer limits as Receipts. Any fractional part must be rounded
        ''' before the value is set.
        ''' </summary>
        Public Property Payroll As Integer
            Get
                Return m_Payroll
            End Get
            Set(value As Integer)
                ' Totals of Payroll values overflow Integer quickly: 1,500,000,000 + 1,000,000,000
                ' throws OverflowException. Widening to Long first, as CLng(a) + b, keeps the sum.
                SetFieldValue(m_Payroll, value, NameOf(Payroll), True)
            End Set
        End Property

        ''' <summary>
        ''' Business is a String stored as given, and it is separate from
        ''' DescriptionOfOperationsTypeId.
        ''' </summary>
        Public Property Business As String
            Get
                Return m_Business
            End Get
            Set(value As String)
                SetFieldValue(m_Business, value, NameOf(Business), True)
            End Set
        End Property

        ''' <summary>
        ''' AmountOfLoan is an Integer, so it cannot hold cents or amounts above 2,147,483,647.
        ''' </summary>
        Public Property AmountOfLoan As Integer
            Get
                Return m_AmountOfLoan
            End Get
            Set(value As Integer)
                ' Any cents in a loan figure are lost when it is converted to Integer for this
                ' setter, so 250000.75 arrives as 250001 after CInt.
                SetFieldValue(m_AmountOfLoan, value, NameOf(AmountOfLoan), True)
            End Set
        End Property


        ''' <summary>
        ''' This property is a Short, unlike most TypeId properties in this class, which are
        ''' Integer. An Integer id must be narrowed before it is set, and CShort throws
        ''' OverflowException for anything outside -32,768 to 32,767.
        ''' </summary>
        Public Property ExtendedPeriodOfIndemnityOptionTypeId As Short
            Get
                Return m_ExtendedPeriodOfIndemnityOptionTypeId
            End Get
            Set(value As Short)
                SetFieldValue(m_ExtendedPeriodOfIndemnityOptionTypeId, value, NameOf(ExtendedPeriodOfIndemnityOptionTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' A Byte holds only 0 to 255, so a count of 256 or more cannot be set, and CByte(256)
        ''' throws OverflowException. NumberOfFamilies and NumberOfFamiliesId are separate fields.
        ''' </summary>
        Public Property NumberOfFamilies As Byte
            Get
                Return m_NumberOfFamilies
            End Get
            Set(value As Byte)
                ' Adding two Byte values yields a Byte in Visual Basic, so 200 + 100 held as Bytes
                ' throws OverflowException instead of giving 300 when a family count is summed.
                SetFieldValue(m_NumberOfFamilies, value, NameOf(NumberOfFamilies), True)
            End Set
        End Property

        ''' <summary>
        ''' ZoneTypeId is an Integer id separate from EarthquakeZone. Setting one does not convert
        ''' or fill the other.
        ''' </summary>
        Public Property ZoneTypeId As Integer
            Get
                Return m_ZoneTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_ZoneTypeId, value, NameOf(ZoneTypeId), True)
            End Set
        End Property
        ''' <summary>
        ''' This is a Byte, limited to 0 to 255 like NumberOfFamilies.
        ''' </summary>
        Public Property NumberOfDwellings As Byte
            Get
                Return m_NumberOfDwellings
            End Get
            Set(value As Byte)
                SetFieldValue(m_NumberOfDwellings, value, NameOf(NumberOfDwellings), True)
            End Set
        End Property
        ''' <summary>
        ''' DescriptionInformation is free text kept in its own field. It is not derived from
        ''' DescriptionOfOperationsTypeId.
        ''' </summary>
        Public Property DescriptionInformation As String
            Get
                Return m_DescriptionInformation
            End Get
            Set(value As String)
                SetFieldValue(m_DescriptionInformation, value, NameOf(DescriptionInformation), True)
            End Set
        End Property
        ''' <summary>
        ''' This is a Short, with the same narrowing rule as ExtendedPeriodOfIndemnityOptionTypeId.
        ''' </summary>
        Public Property RentedToOthersTypeId As Short
            Get
                Return m_RentedToOthersTypeId
            End Get
            Set(value As Short)
                SetFieldValue(m_RentedToOthersTypeId, value, NameOf(RentedToOthersTypeId), True)
            End Set
        End Property
        ''' <summary>
        ''' ClassTypeId is also a Short, so Integer ids must fit -32,768 to 32,767 before they are
        ''' set.
        ''' </summary>
        Public Property ClassTypeId As Short
            Get
                Return m_ClassTypeId
            End Get
            Set(value As Short)
                SetFieldValue(m_ClassTypeId, value, NameOf(ClassTypeId), True)
            End Set
        End Property
        ''' <summary>
        ''' AppliesToPersonalActivities is a standalone flag. Nothing here ties it to IsOrganization
        ''' or IsPersonPartner.
        ''' </summary>
        Public Property AppliesToPersonalActivities As Boolean
            Get
                Return m_AppliesToPersonalActivities
            End Get
            Set(value As Boolean)
                SetFieldValue(m_AppliesToPersonalActivities, value, NameOf(AppliesToPersonalActivities), True)
            End Set
        End Property

        ''' <summary>
        ''' TortTypeId is an Integer id stored without checks. Zero is accepted like any other
        ''' value.
        ''' </summary>
        Public Property TortTypeId As Integer
            Get
                Return m_TortTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_TortTypeId, value, NameOf(TortTypeId), True)
            End Set
        End Property
        Public Property HasMedicalExpBenefitsAsSecondary As Boolean
            Get
                Return m_HasMedicalExpBenefitsAsSecondarys
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasMedicalExpBenefitsAsSecondarys, value, NameOf(HasMedicalExpBenefitsAsSecondary), True)
            End Set
        End Property
        ''' <summary>
        ''' HasExtendedMedicalExpense is stored apart from HasMedicalExpBenefitsAsSecondary, so both
        ''' can be True at once.
        ''' </summary>
        Public Property HasExtendedMedicalExpense As Boolean
            Get
                Return m_HasExtendedMedicalExpense
            End Get
            Set(value As Boolean)
                SetFieldValue(m_HasExtendedMedicalExpense, value, NameOf(HasExtendedMedicalExpense), True)
            End Set
        End Property

        ''' <summary>
        ''' PIPTypeId is an Integer id, independent of TortTypeId and the medical-expense flags in
        ''' this class.
        ''' </summary>
        Public Property PIPTypeId As Integer
            Get
                Return m_PIPTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_PIPTypeId, value, NameOf(PIPTypeId), True)
            End Set
        End Property

        Public Property RadiusTypeId As Integer
            Get
                Return m_RadiusTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RadiusTypeId, value, NameOf(RadiusTypeId), True)
            End Set
        End Property
        ''' <summary>
        ''' PriorGrossReceipts, PriorMileage and EstimatedMileage are Integers stored independently.
        ''' The prior and estimated figures are not compared here.
        ''' </summary>
        Public Property PriorGrossReceipts As Integer
            Get
                Return m_PriorGrossReceipts
            End Get
            Set(value As Integer)
                SetFieldValue(m_PriorGrossReceipts, value, NameOf(PriorGrossReceipts), True)
            End Set
        End Property

        Public Property PriorMileage As Integer
            Get
                Return m_PriorMileage
            End Get
            Set(value As Integer)
                SetFieldValue(m_PriorMileage, value, NameOf(PriorMileage), True)
            End Set
        End Property
        Public Property EstimatedMileage As Integer
            Get
                Return m_EstimatedMileage
            End Get
            Set(value As Integer)
                SetFieldValue(m_EstimatedMileage, value, NameOf(EstimatedMileage), True)
            End Set
        End Property
        ''' <summary>
        ''' IsInsuredWithOtherAuto is a plain flag. It does not change SpecifiedAutoPremium or any
        ''' mileage value.
        ''' </summary>
        Public Property IsInsuredWithOtherAuto As Boolean
            Get
                Return m_IsInsuredWithOtherAuto
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsInsuredWithOtherAuto, value, NameOf(IsInsuredWithOtherAuto), True)
            End Set
        End Property

        ''' <summary>
        ''' IsVolunteersAsInsured is independent of the worker counts below. Setting it changes no
        ''' count.
        ''' </summary>
        Public Property IsVolunteersAsInsured As Boolean
            Get
                Return m_IsVolunteersAsInsured
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsVolunteersAsInsured, value, NameOf(IsVolunteersAsInsured), True)
            End Set
        End Property

        ''' <summary>
        ''' SpecifiedAutoPremium is a Decimal, like CedingCommission and MinimumPremiumAdjustment,
        ''' so fractional amounts are kept exactly.
        ''' </summary>
        Public Property SpecifiedAutoPremium As Decimal
            Get
                Return m_SpecifiedAutoPremium
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SpecifiedAutoPremium, value, NameOf(SpecifiedAutoPremium), True)
            End Set
        End Property

        ''' <summary>
        ''' IsStacked and IsStackedRejected are separate fields, and nothing here stops both from
        ''' being True at once.
        ''' </summary>
        Public Property IsStacked As Boolean
            Get
                Return m_IsStacked
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsStacked, value, NameOf(IsStacked), True)
            End Set
        End Property

        Public Property IsStackedRejected As Boolean
            Get
                Return m_IsStackedRejected
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsStackedRejected, value, NameOf(IsStackedRejected), True)
            End Set
        End Property

        ''' <summary>
        ''' IsCoveredByWorkersComp is a flag only. It is not derived from PercentOfWorkers or the
        ''' Short worker counts.
        ''' </summary>
        Public Property IsCoveredByWorkersComp As Boolean
            Get
                Return m_IsCoveredByWorkersComp
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsCoveredByWorkersComp, value, NameOf(IsCoveredByWorkersComp), True)
            End Set
        End Property
        ''' <summary>
        ''' UnderwrittenDate is held apart from ShippedFromDate and ShippedToDate. No ordering among
        ''' the three is checked here.
        ''' </summary>
        Public Property UnderwrittenDate As InsDateTime
            Get
                Return m_UnderwrittenDate
            End Get
            Set(value As InsDateTime)
                SetFieldValue(m_UnderwrittenDate, value, NameOf(UnderwrittenDate), True)
            End Set
        End Property

        ''' <summary>
        ''' PercentOfWorkers is stored as given. This setter does not scale the value or limit it to
        ''' any range.
        ''' </summary>
        Public Property PercentOfWorkers As Decimal
            Get
                Return m_PercentOfWorkers
            End Get
            Set(value As Decimal)
                ' Because no scale is applied, 25 and 0.25 are both accepted and differ by a
                ' factor of 100. Every caller must use the same convention for this value.
                SetFieldValue(m_PercentOfWorkers, value, NameOf(PercentOfWorkers), True)
            End Set
        End Property
        ''' <summary>
        ''' A Short holds counts from -32,768 to 32,767. No lower bound is checked, so negative
        ''' counts pass through, as they do for the other Short counts below.
        ''' </summary>
        Public Property NumberOfTemporaryWorkers As Short
            Get
                Return m_NumberOfTemporaryWorkers
            End Get
            Set(value As Short)
                SetFieldValue(m_NumberOfTemporaryWorkers, value, NameOf(NumberOfTemporaryWorkers), True)
            End Set
        End Property
        ''' <summary>
        ''' Adding two Short counts gives a Short, so 30000 + 5000 throws OverflowException. Convert
        ''' to Integer before summing contractors or workers.
        ''' </summary>
        Public Property NumberOfContractors As Short
            Get
                Return m_NumberOfContractors
            End Get
            Set(value As Short)
                SetFieldValue(m_NumberOfContractors, value, NameOf(NumberOfContractors), True)
            End Set
        End Property

        ''' <summary>
        ''' NumberOfIndependentContractors is separate from NumberOfContractors, and neither setter
        ''' adjusts the other.
        ''' </summary>
        Public Property NumberOfIndependentContractors As Short
            Get
                Return m_NumberOfIndependentContractors
            End Get
            Set(value As Short)
                SetFieldValue(m_NumberOfIndependentContractors, value, NameOf(NumberOfIndependentContractors), True)
            End Set
        End Property
        ''' <summary>
        ''' NumberOfExcludedEmployees is not checked against any other worker count. It may exceed
        ''' them without error here.
        ''' </summary>
        Public Property NumberOfExcludedEmployees As Short
            Get
                Return m_NumberOfExcludedEmployees
            End Get
            Set(value As Short)
                SetFieldValue(m_NumberOfExcludedEmployees, value, NameOf(NumberOfExcludedEmployees), True)
            End Set
        End Property
        Public Property CedingCommission As Decimal
            Get
                Return m_CedingCommission
            End Get
            Set(value As Decimal)
                SetFieldValue(m_CedingCommission, value, NameOf(CedingCommission), True)
            End Set
        End Property

        ''' <summary>
        ''' MinimumPremiumAdjustment is a Decimal with no sign check here, so a negative adjustment
        ''' such as -150.00 passes through.
        ''' </summary>
        Public Property MinimumPremiumAdjustment As Decimal
            Get
                Return m_MinimumPremiumAdjustment
            End Get
            Set(value As Decimal)
                SetFieldValue(m_MinimumPremiumAdjustment, value, NameOf(MinimumPremiumAdjustment), True)
            End Set
        End Property
        ''' <summary>
        ''' BreedTypeId is an Integer id, stored without validation like the other TypeId properties
        ''' of that type.
        ''' </summary>
        Public Property BreedTypeId As Integer
            Get
                Return m_BreedTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_BreedTypeId, value, NameOf(BreedTypeId), True)
            End Set
        End Property

        ''' <summary>
        ''' IsOrganization and IsPersonPartner use separate fields, and nothing here stops both from
        ''' being True.
        ''' </summary>
        Public Property IsOrganization As Boolean
            Get
                Return m_IsOrganization
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsOrganization, value, NameOf(IsOrganization), True)
            End Set
        End Property
        Public Property IsPersonPartner As Boolean
            Get
                Return m_IsPersonPartner
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsPersonPartner, value, NameOf(IsPersonPartner), True)
            End Set
        End Property

        ''' <summary>
        ''' IsPermittedIncidentalOccupancy is a plain flag, independent of the dwelling and family
        ''' counts.
        ''' </summary>
        Public Property IsPermittedIncidentalOccupancy As Boolean
            Get
                Return m_IsPermittedIncidentalOccupancy
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsPermittedIncidentalOccupancy, value, NameOf(IsPermittedIncidentalOccupancy), True)
            End Set
        End Property

        ''' <summary>
        ''' NumberOfFamiliesId is an Integer field separate from the Byte NumberOfFamilies, so
        ''' setting one leaves the other as it was.
        ''' </summary>
        Public Property NumberOfFamiliesId As Integer
            Get
                Return m_NumberOfFamiliesId
            End Get
            Set(value As Integer)
                SetFieldValue(m_NumberOfFamiliesId, value, NameOf(NumberOfFamiliesId), True)
            End Set
        End Property

        ''' <summary>
        ''' EarthquakeZone is a String, so "3" and "03" are stored as different values. Any
        ''' comparison of zones must first agree on a format.
        ''' </summary>
        Public Property EarthquakeZone As String
            Get
                Return m_EarthquakeZone
            End Get
            Set(value As String)
                SetFieldValue(m_EarthquakeZone, value, NameOf(EarthquakeZone), True)
            End Set
        End Property

        ''' <summary>
        ''' IsForeignObjects is a standalone flag with its own backing field.
        ''' </summary>
        Public Property IsForeignObjects As Boolean
            Get
                Return m_IsForeignObjects
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsForeignObjects, value, NameOf(IsForeignObjects), True)
            End Set
        End Property

        ''' <summary>
        ''' The four limited-perils flags are independent Booleans, and nothing here makes them
        ''' exclusive of one another.
        ''' </summary>
        Public Property IsLimitedPerilsFireLightning As Boolean
            Get
                Return m_IsLimitedPerilsFireLightning
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsLimitedPerilsFireLightning, value, NameOf(IsLimitedPerilsFireLightning), True)
            End Set
        End Property

        Public Property IsLimitedPerilsWindHail As Boolean
            Get
                Return m_IsLimitedPerilsWindHail
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsLimitedPerilsWindHail, value, NameOf(IsLimitedPerilsWindHail), True)
            End Set
        End Property

        Public Property IsLimitedPerilsExtendedCoverage As Boolean
            Get
                Return m_IsLimitedPerilsExtendedCoverage
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsLimitedPerilsExtendedCoverage, value, NameOf(IsLimitedPerilsExtendedCoverage), True)
            End Set
        End Property

        Public Property IsLimitedPerilsVandalism As Boolean
            Get
                Return m_IsLimitedPerilsVandalism
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsLimitedPerilsVandalism, value, NameOf(IsLimitedPerilsVandalism), True)
            End Set
        End Property

        ''' <summary>
        ''' IsUrethaneStyreneInsulation is independent of the limited-perils flags above. No setter
        ''' here reads another.
        ''' </summary>
        Public Property IsUrethaneStyreneInsulation As Boolean
            Get
                Return m_IsUrethaneStyreneInsulation
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsUrethaneStyreneInsulation, value, NameOf(IsUrethaneStyreneInsulation), True)
            End Set
        End Property

        ''' <summary>
        ''' SprinklerLeakageAmount is a Decimal with no bound checked here, so zero and negative
        ''' amounts pass through.
        ''' </summary>
        Public Property SprinklerLeakageAmount As Decimal
            Get
                Return m_SprinklerLeakageAmount
            End Get
            Set(value As Decimal)
                SetFieldValue(m_SprinklerLeakageAmount, value, NameOf(SprinklerLeakageAmount), True)
            End Set
        End Property

        ''' <summary>
        ''' IsWeightOfIceSleetSnow has its own field, separate from HasWeightOfLoadExclusion.
        ''' </summary>
        Public Property IsWeightOfIceSleetSnow As Boolean
            Get
                Return m_IsWeightOfIceSleetSnow
            End Get
            Set(value As Boolean)
                SetFieldValue(m_IsWeightOfIceSleetSnow, value, NameOf(IsWeightOfIceSleetSnow), True)
            End Set
        End Property

        ''' <summary>
        ''' RelationshipTypeId is an Integer id, and this class does not check it against
        ''' MasterCoverageReference.
        ''' </summary>
        Public Property RelationshipTypeId As Integer
            Get
                Return m_RelationshipTypeId
            End Get
            Set(value As Integer)
                SetFieldValue(m_RelationshipTypeId, value, NameOf(RelationshipTypeId), True)
            End Set
        End Property
        ''' <summary>
        ''' The reference is stored as given, and this class does not resolve or validate it.
        ''' </summary>
        Public Property MasterCoverageReference As String
            Get
                Return m_MasterCoverageReference
            End Get
            Set(value As String)
                ' Like every other setter here, this one passes the backing field, the value, the
                ' property name and True to SetFieldValue. A new property added after it should do
                ' the same.
                SetFieldValue(m_MasterCoverageReference, value, NameOf(MasterCoverageReference), True)
            End Set
        End Property

#End Region
    End Class
End Namespace
