#Region " Imports "

Imports Diamond.Common.Objects.Interfaces
#End Region

Namespace Objects.Policy

    Partial Public Class Vehicle
        Inherits InsPolicyDetailTableObject
        Implements IPDetObjWithModifiers, IPDetObjWithPackageUnitNum, IPDetObjWithCoverages, IPDetObjWithTerritoryNum, IObjWithLinkNumber, IPDetObjWithAddedDeletedImageNum, ICoverageDefaultPlanRiskWithCoverages

#Region " Properties Specific "

        ''' <summary>
        ''' Every property in this region uses one pattern unless noted: the getter returns the
        ''' backing field, and the setter passes the field, the new value and the property name to
        ''' SetFieldValue instead of assigning it. The setters do no range, null or format checks of
        ''' their own. Nothing strings, zero Ids and negative amounts are stored as given.
        ''' </summary>
        Public Property LiabilityNone As Boolean
            Get
                ' Of the getters in this region, only RegisteredOwnerDriverNum's writes to its
                ' field. This one and every other getter here just return the stored value, so
                ' reading any of them leaves the object unchanged.
                Return m_LiabilityNone
            End Get
            Set(ByVal value As Boolean)
                ' The string argument must stay equal to the property name. If the property is
                ' renamed without updating the string, SetFieldValue keeps receiving the old name.
                ' This call uses MyBase, so it reaches the base implementation even if this class
                ' overrides SetFieldValue. The Me.SetFieldValue calls further down do not.
                MyBase.SetFieldValue(Of Boolean)(m_LiabilityNone, value, "LiabilityNone", True)
            End Set
        End Property
        ''' <summary>
        ''' Id properties like this one hold only a numeric key. Nothing here checks the key against
        ''' a list of valid values, and 0 is stored like any other number.
        ''' </summary>
        Public Property NavigationalLimitId As Integer
            Get
                ' An Integer is returned by value, so a caller that changes the number it received
                ' leaves m_NavigationalLimitId untouched. Only the setter below changes the stored
                ' key.
                Return m_NavigationalLimitId
            End Get
            Set(ByVal value As Integer)
                ' The value is already an Integer by this point. A caller converting a fractional
                ' number with CInt gets VB's round-half-to-even first, so 2.5 arrives as 2 and 3.5
                ' arrives as 4.
                MyBase.SetFieldValue(Of Integer)(m_NavigationalLimitId, value, "NavigationalLimitId", True)
            End Set
        End Property
        ''' <summary>
        ''' OtherFuelTankDescription and the other Other... strings below are separate text fields.
        ''' Nothing in these properties ties them to NavigationalLimitId, PowerId or any other Id
        ''' property beside them.
        ''' </summary>
        Public Property OtherFuelTankDescription As String
            Get
                ' Once OnSerializedMethod or OnDeserializedMethod has run, this returns an empty
                ' string rather than Nothing, because both callbacks replace a Nothing
                ' m_OtherFuelTankDescription with String.Empty.
                Return m_OtherFuelTankDescription
            End Get
            Set(ByVal value As String)
                ' Nothing reaches SetFieldValue as given, and the getter returns whatever the
                ' field holds. The replacement of Nothing with String.Empty comes from the
                ' serialization callbacks of this class, not from this setter.
                MyBase.SetFieldValue(Of String)(m_OtherFuelTankDescription, value, "OtherFuelTankDescription", True)
            End Set
        End Property
        ''' <summary>
        ''' OtherHullDescription, OtherHullDesignDescription and OtherHullMaterialDescription are
        ''' three distinct fields. Each one appears on both callback lists, so each is turned into
        ''' an empty string separately.
        ''' </summary>
        Public Property OtherHullDescription As String
            Get
                Return m_OtherHullDescription
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_OtherHullDescription, value, "OtherHullDescription", True)
            End Set
        End Property
        Public Property OtherHullDesignDescription As String
            Get
                Return m_OtherHullDesignDescription
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_OtherHullDesignDescription, value, "OtherHullDesignDescription", True)
            End Set
        End Property
        Public Property OtherHullMaterialDescription As String
            Get
                Return m_OtherHullMaterialDescription
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_OtherHullMaterialDescription, value, "OtherHullMaterialDescription", True)
            End Set
        End Property
        ''' <summary>
        ''' m_OtherMotorDescription is on both callback lists. This setter passes only that field to
        ''' SetFieldValue, so the other hull and power text fields are not handed over with it.
        ''' </summary>
        Public Property OtherMotorDescription As String
            Get
                Return m_OtherMotorDescription
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_OtherMotorDescription, value, "OtherMotorDescription", True)
            End Set
        End Property
        ''' <summary>
        ''' OtherNavigation is free text kept apart from the Integer NavigationalLimitId. This
        ''' setter passes m_OtherNavigation and not m_NavigationalLimitId, so storing a description
        ''' leaves the id as it was.
        ''' </summary>
        Public Property OtherNavigation As String
            Get
                Return m_OtherNavigation
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_OtherNavigation, value, "OtherNavigation", True)
            End Set
        End Property
        ''' <summary>
        ''' Like OtherNavigation, this text sits beside an Id property, PowerId, and is passed to
        ''' SetFieldValue on its own without PowerId.
        ''' </summary>
        Public Property OtherPowerDescription As String
            Get
                Return m_OtherPowerDescription
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_OtherPowerDescription, value, "OtherPowerDescription", True)
            End Set
        End Property
        ''' <summary>
        ''' Amounts, premiums and factors are Decimal, so cents are kept without binary rounding.
        ''' Nothing here limits their sign or scale.
        ''' </summary>
        Public Property PhysicalDamageNormalPremium As Decimal
            Get
                ' A Decimal is returned by value. Repeated reads give the same number until this
                ' setter, or other code in the class, writes m_PhysicalDamageNormalPremium.
                Return m_PhysicalDamageNormalPremium
            End Get
            Set(ByVal value As Decimal)
                ' The property keeps no separate has-value flag, so a stored 0 cannot be told
                ' apart from any other way the field came to hold 0.
                MyBase.SetFieldValue(Of Decimal)(m_PhysicalDamageNormalPremium, value, "PhysicalDamageNormalPremium", True)
            End Set
        End Property
        Public Property PhysicalDamageAmount As Decimal
            Get
                Return m_PhysicalDamageAmount
            End Get
            Set(ByVal value As Decimal)
                ' PhysicalDamageAmount and PhysicalDamageNormalPremium are independent Decimals.
                ' Setting the amount to 25000, for example, leaves the premium at whatever it
                ' already held.
                MyBase.SetFieldValue(Of Decimal)(m_PhysicalDamageAmount, value, "PhysicalDamageAmount", True)
            End Set
        End Property
        Public Property PhysicalDamageConsentToRate As Boolean
            Get
                Return m_PhysicalDamageConsentToRate
            End Get
            Set(ByVal value As Boolean)
                ' This Boolean is distinct from the string fields
                ' m_ConsentToRateEliminatedPhysicalDamage and
                ' m_ConsentToRateInvolvedPhysicalDamage that the callbacks normalize. This setter
                ' passes neither of them.
                MyBase.SetFieldValue(Of Boolean)(m_PhysicalDamageConsentToRate, value, "PhysicalDamageConsentToRate", True)
            End Set
        End Property
        Public Property PhysicalDamageDescription As String
            Get
                Return m_PhysicalDamageDescription
            End Get
            Set(ByVal value As String)
                ' m_PhysicalDamageDescription is on both callback lists, like
                ' m_LiabilityDescription. A Nothing stored here reads back as an empty string once
                ' either callback runs.
                MyBase.SetFieldValue(Of String)(m_PhysicalDamageDescription, value, "PhysicalDamageDescription", True)
            End Set
        End Property
        Public Property PhysicalDamageIndividualRiskFiling As Boolean
            Get
                Return m_PhysicalDamageIndividualRiskFiling
            End Get
            Set(ByVal value As Boolean)
                ' The flag is independent of IndividualRiskPremium and
                ' IndividualRiskFilingDescription further down. True here with a premium of 0 is a
                ' state these properties accept.
                MyBase.SetFieldValue(Of Boolean)(m_PhysicalDamageIndividualRiskFiling, value, "PhysicalDamageIndividualRiskFiling", True)
            End Set
        End Property
        ''' <summary>
        ''' This flag is stored apart from the physical damage amount, premium and description.
        ''' Setting it to True leaves those values unchanged, and LiabilityNone works the same way.
        ''' </summary>
        Public Property PhysicalDamageNone As Boolean
            Get
                Return m_PhysicalDamageNone
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_PhysicalDamageNone, value, "PhysicalDamageNone", True)
            End Set
        End Property
        Public Property PowerId As Integer
            Get
                Return m_PowerId
            End Get
            Set(ByVal value As Integer)
                ' PowerId pairs by name with OtherPowerDescription, but the two are written by
                ' separate setters, and neither setter reads the other field.
                MyBase.SetFieldValue(Of Integer)(m_PowerId, value, "PowerId", True)
            End Set
        End Property
        Public Property PremiumUnderinsured As Decimal
            Get
                Return m_PremiumUnderinsured
            End Get
            Set(ByVal value As Decimal)
                ' PremiumUnderinsured and PremiumUninsured are separate fields, and neither
                ' property adds them. Values of 40.10 and 35.25 are kept apart, so a caller
                ' needing 75.35 must add them itself.
                MyBase.SetFieldValue(Of Decimal)(m_PremiumUnderinsured, value, "PremiumUnderinsured", True)
            End Set
        End Property
        Public Property PremiumUninsured As Decimal
            Get
                Return m_PremiumUninsured
            End Get
            Set(ByVal value As Decimal)
                MyBase.SetFieldValue(Of Decimal)(m_PremiumUninsured, value, "PremiumUninsured", True)
            End Set
        End Property
        ''' <summary>
        ''' SymbolOverride and TierOverride are flags only. Setting either one changes no other
        ''' field in this class.
        ''' </summary>
        Public Property SymbolOverride As Boolean
            Get
                Return m_SymbolOverride
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_SymbolOverride, value, "SymbolOverride", True)
            End Set
        End Property
        Public Property TotalHorsepower As Integer
            Get
                Return m_TotalHorsepower
            End Get
            Set(ByVal value As Integer)
                ' An Integer holds up to 2,147,483,647. When a caller sums several motors'
                ' horsepower into an Integer, VB's default overflow checking raises
                ' OverflowException on a sum past that limit.
                MyBase.SetFieldValue(Of Integer)(m_TotalHorsepower, value, "TotalHorsepower", True)
            End Set
        End Property
        Public Property TrailerAmount As Decimal
            Get
                Return m_TrailerAmount
            End Get
            Set(ByVal value As Decimal)
                ' TrailerAmount is a Decimal kept apart from TrailerYear and TrailerTypeId.
                ' Setting one of the trailer properties passes only its own field to
                ' SetFieldValue.
                MyBase.SetFieldValue(Of Decimal)(m_TrailerAmount, value, "TrailerAmount", True)
            End Set
        End Property
        Public Property TrailerManufacturer As String
            Get
                Return m_TrailerManufacturer
            End Get
            Set(ByVal value As String)
                ' The trailer text fields are on both callback lists. They are distinct from the
                ' hull fields m_HullManufacturer, m_HullModel and m_HullSerialNumber, which are
                ' also normalized there.
                MyBase.SetFieldValue(Of String)(m_TrailerManufacturer, value, "TrailerManufacturer", True)
            End Set
        End Property
        Public Property TrailerModel As String
            Get
                Return m_TrailerModel
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_TrailerModel, value, "TrailerModel", True)
            End Set
        End Property
        Public Property TrailerSerialNumber As String
            Get
                Return m_TrailerSerialNumber
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_TrailerSerialNumber, value, "TrailerSerialNumber", True)
            End Set
        End Property
        Public Property TrailerYear As Integer
            Get
                Return m_TrailerYear
            End Get
            Set(ByVal value As Integer)
                ' The year is a plain Integer with no link to the InsDateTime fields of this
                ' class. Values such as 0 or a two-digit 15 are kept exactly as passed.
                MyBase.SetFieldValue(Of Integer)(m_TrailerYear, value, "TrailerYear", True)
            End Set
        End Property
        Public Property TierOverride As Boolean
            Get
                Return m_TierOverride
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_TierOverride, value, "TierOverride", True)
            End Set
        End Property
        Public Property ReplacementVehicle As Boolean
            Get
                Return m_ReplacementVehicle
            End Get
            Set(ByVal value As Boolean)
                ' This setter passes only m_ReplacementVehicle. True here while ReplacedVehicleNum
                ' still holds 0 is a combination these two properties allow.
                MyBase.SetFieldValue(Of Boolean)(m_ReplacementVehicle, value, "ReplacementVehicle", True)
            End Set
        End Property
        ''' <summary>
        ''' DriverTrainAmount and DriverTrainPercentage are separate fields, and neither is derived
        ''' from the other here. Setting one leaves the other unchanged.
        ''' </summary>
        Public Property DriverTrainAmount As Decimal
            Get
                Return m_DriverTrainAmount
            End Get
            Set(ByVal value As Decimal)
                MyBase.SetFieldValue(Of Decimal)(m_DriverTrainAmount, value, "DriverTrainAmount", True)
            End Set
        End Property
        Public Property DriverTrainPercentage As Decimal
            Get
                Return m_DriverTrainPercentage
            End Get
            Set(ByVal value As Decimal)
                MyBase.SetFieldValue(Of Decimal)(m_DriverTrainPercentage, value, "DriverTrainPercentage", True)
            End Set
        End Property
        Public Property VehicleAnnualMilesTypeId As Integer
            Get
                Return m_VehicleAnnualMilesTypeId
            End Get
            Set(ByVal value As Integer)
                ' The annual miles type is an Id kept apart from the LowMileage flag. Setting
                ' either one leaves the other field out of the SetFieldValue call.
                MyBase.SetFieldValue(Of Integer)(m_VehicleAnnualMilesTypeId, value, "VehicleAnnualMilesTypeId", True)
            End Set
        End Property
        Public Property DriverOutOfStateSurcharge As Boolean
            Get
                Return m_DriverOutOfStateSurcharge
            End Get
            Set(ByVal value As Boolean)
                ' Each Boolean below follows the same shape. The string passed to SetFieldValue
                ' must match the property name character for character, including long names like
                ' the one after this.
                MyBase.SetFieldValue(Of Boolean)(m_DriverOutOfStateSurcharge, value, "DriverOutOfStateSurcharge", True)
            End Set
        End Property
        Public Property EmployeeAsLessor As Boolean
            Get
                Return m_EmployeeAsLessor
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_EmployeeAsLessor, value, "EmployeeAsLessor", True)
            End Set
        End Property
        Public Property HiredAutosSpecifiedAsCoveredAutosYouOwn As Boolean
            Get
                Return m_HiredAutosSpecifiedAsCoveredAutosYouOwn
            End Get
            Set(ByVal value As Boolean)
                ' This is the longest name string in the region. A typo here would still compile,
                ' because the name is only a string argument.
                MyBase.SetFieldValue(Of Boolean)(m_HiredAutosSpecifiedAsCoveredAutosYouOwn, value, "HiredAutosSpecifiedAsCoveredAutosYouOwn", True)
            End Set
        End Property
        Public Property IncludesPassengerHazard As Boolean
            Get
                Return m_IncludesPassengerHazard
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IncludesPassengerHazard, value, "IncludesPassengerHazard", True)
            End Set
        End Property
        Public Property TransportMigrantWorkers As Boolean
            Get
                Return m_TransportMigrantWorkers
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_TransportMigrantWorkers, value, "TransportMigrantWorkers", True)
            End Set
        End Property
        Public Property LicensePlateNumber As String
            Get
                Return m_LicensePlateNumber
            End Get
            Set(ByVal value As String)
                ' m_LicensePlateNumber and m_License are two separate string fields, and both are
                ' on the callback lists. This setter writes neither m_License nor anything derived
                ' from it.
                MyBase.SetFieldValue(Of String)(m_LicensePlateNumber, value, "LicensePlateNumber", True)
            End Set
        End Property
        Public Property FurnishedName As String
            Get
                Return m_FurnishedName
            End Get
            Set(ByVal value As String)
                ' m_FurnishedName is on both callback lists, so Nothing stored here becomes an
                ' empty string after serialization or deserialization.
                MyBase.SetFieldValue(Of String)(m_FurnishedName, value, "FurnishedName", True)
            End Set
        End Property
        Public Property VehicleRatingTypeId As Integer
            Get
                Return m_VehicleRatingTypeId
            End Get
            Set(ByVal value As Integer)
                ' VehicleRatingTypeId, RadiusTypeId and the Id properties after them each hold one
                ' number, and each one is set through its own call.
                MyBase.SetFieldValue(Of Integer)(m_VehicleRatingTypeId, value, "VehicleRatingTypeId", True)
            End Set
        End Property
        Public Property RadiusTypeId As Integer
            Get
                Return m_RadiusTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_RadiusTypeId, value, "RadiusTypeId", True)
            End Set
        End Property
        Public Property SnowplowOperationsTypeId As Integer
            Get
                Return m_SnowplowOperationsTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_SnowplowOperationsTypeId, value, "SnowplowOperationsTypeId", True)
            End Set
        End Property
        Public Property SecondaryClassTypeId As Integer
            Get
                Return m_SecondaryClassTypeId
            End Get
            Set(ByVal value As Integer)
                ' SecondaryClassTypeId and SecondaryClassUsageTypeId form a pair by name only.
                ' Each setter passes its own field, and no code here checks that one fits the
                ' other.
                MyBase.SetFieldValue(Of Integer)(m_SecondaryClassTypeId, value, "SecondaryClassTypeId", True)
            End Set
        End Property
        Public Property SecondaryClassUsageTypeId As Integer
            Get
                Return m_SecondaryClassUsageTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_SecondaryClassUsageTypeId, value, "SecondaryClassUsageTypeId", True)
            End Set
        End Property
        Public Property OperatorTypeId As Integer
            Get
                Return m_OperatorTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_OperatorTypeId, value, "OperatorTypeId", True)
            End Set
        End Property
        Public Property UseCodeTypeId As Integer
            Get
                Return m_UseCodeTypeId
            End Get
            Set(ByVal value As Integer)
                ' UseCodeTypeId, FarmUseCodeTypeId and BusinessUseCodeTypeId are three parallel
                ' Ids. Setting one leaves the other two out of the call.
                MyBase.SetFieldValue(Of Integer)(m_UseCodeTypeId, value, "UseCodeTypeId", True)
            End Set
        End Property
        Public Property FarmUseCodeTypeId As Integer
            Get
                Return m_FarmUseCodeTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_FarmUseCodeTypeId, value, "FarmUseCodeTypeId", True)
            End Set
        End Property
        Public Property OperatorUseTypeId As Integer
            Get
                Return m_OperatorUseTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_OperatorUseTypeId, value, "OperatorUseTypeId", True)
            End Set
        End Property
        Public Property BusinessUseCodeTypeId As Integer
            Get
                Return m_BusinessUseCodeTypeId
            End Get
            Set(ByVal value As Integer)
                ' The numeric business use Id is separate from m_BusinessUseDescription, a string
                ' that the serialization callbacks normalize.
                MyBase.SetFieldValue(Of Integer)(m_BusinessUseCodeTypeId, value, "BusinessUseCodeTypeId", True)
            End Set
        End Property
        Public Property TrailerTypeId As Integer
            Get
                Return m_TrailerTypeId
            End Get
            Set(ByVal value As Integer)
                ' TrailerTypeId is kept apart from the trailer text fields and TrailerAmount
                ' above.
                MyBase.SetFieldValue(Of Integer)(m_TrailerTypeId, value, "TrailerTypeId", True)
            End Set
        End Property
        Public Property OriginZoneTypeId As Integer
            Get
                Return m_OriginZoneTypeId
            End Get
            Set(ByVal value As Integer)
                ' Origin and destination zones are stored independently. No code here compares
                ' them, so the same Id in both is accepted.
                MyBase.SetFieldValue(Of Integer)(m_OriginZoneTypeId, value, "OriginZoneTypeId", True)
            End Set
        End Property
        Public Property DestinationZoneTypeId As Integer
            Get
                Return m_DestinationZoneTypeId
            End Get
            Set(ByVal value As Integer)
                ' This setter passes only m_DestinationZoneTypeId. Changing the destination zone
                ' does not reset OriginZoneTypeId.
                MyBase.SetFieldValue(Of Integer)(m_DestinationZoneTypeId, value, "DestinationZoneTypeId", True)
            End Set
        End Property
        Public Property DriverTrainingProgramTypeId As Integer
            Get
                Return m_DriverTrainingProgramTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_DriverTrainingProgramTypeId, value, "DriverTrainingProgramTypeId", True)
            End Set
        End Property
        Public Property SeatingCapacityTypeId As Integer
            Get
                Return m_SeatingCapacityTypeId
            End Get
            Set(ByVal value As Integer)
                ' This Id is separate from m_SeatingCapacity, a string on the callback lists. The
                ' two can hold values that disagree.
                MyBase.SetFieldValue(Of Integer)(m_SeatingCapacityTypeId, value, "SeatingCapacityTypeId", True)
            End Set
        End Property
        Public Property SubTypeTypeId As Integer
            Get
                Return m_SubTypeTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_SubTypeTypeId, value, "SubTypeTypeId", True)
            End Set
        End Property
        Public Property LengthTypeId As Integer
            Get
                Return m_LengthTypeId
            End Get
            Set(ByVal value As Integer)
                ' This Integer Id is unrelated to the string length fields m_HullLength,
                ' m_ClassCodeClass1Length and m_ClassCodeClass2Length that the callbacks
                ' normalize.
                MyBase.SetFieldValue(Of Integer)(m_LengthTypeId, value, "LengthTypeId", True)
            End Set
        End Property
        Public Property EquippedWithDualControls As Boolean
            Get
                Return m_EquippedWithDualControls
            End Get
            Set(ByVal value As Boolean)
                ' The dual controls flag is independent of DriverTrainingProgramTypeId, and no
                ' code here requires one when the other is set.
                MyBase.SetFieldValue(Of Boolean)(m_EquippedWithDualControls, value, "EquippedWithDualControls", True)
            End Set
        End Property
        Public Property TrailerZoneRate As Boolean
            Get
                Return m_TrailerZoneRate
            End Get
            Set(ByVal value As Boolean)
                ' This Boolean is separate from the origin and destination zone Ids above. Setting
                ' it does not pass either zone to SetFieldValue.
                MyBase.SetFieldValue(Of Boolean)(m_TrailerZoneRate, value, "TrailerZoneRate", True)
            End Set
        End Property
        Public Property UsedInDumping As Boolean
            Get
                Return m_UsedInDumping
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_UsedInDumping, value, "UsedInDumping", True)
            End Set
        End Property
        Public Property CoverContents As Boolean
            Get
                Return m_CoverContents
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_CoverContents, value, "CoverContents", True)
            End Set
        End Property
        ''' <summary>
        ''' A plain number stored as given. Setting it does not change ReplacementVehicle, and
        ''' nothing here checks that a vehicle with that number exists.
        ''' </summary>
        Public Property ReplacedVehicleNum As Integer
            Get
                Return m_ReplacedVehicleNum
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_ReplacedVehicleNum, value, "ReplacedVehicleNum", True)
            End Set
        End Property
        Public Property NumberOfItems As Integer
            Get
                Return m_NumberOfItems
            End Get
            Set(ByVal value As Integer)
                ' The count is a signed Integer, so a value such as -1 is accepted and read back
                ' unchanged.
                MyBase.SetFieldValue(Of Integer)(m_NumberOfItems, value, "NumberOfItems", True)
            End Set
        End Property
        Public Property IndividualRiskPremium As Decimal
            Get
                Return m_IndividualRiskPremium
            End Get
            Set(ByVal value As Decimal)
                ' IndividualRiskPremium is a Decimal of its own.
                ' PhysicalDamageIndividualRiskFiling and IndividualRiskFilingDescription do not
                ' read it.
                MyBase.SetFieldValue(Of Decimal)(m_IndividualRiskPremium, value, "IndividualRiskPremium", True)
            End Set
        End Property
        Public Property IndividualRiskFilingDescription As String
            Get
                Return m_IndividualRiskFilingDescription
            End Get
            Set(ByVal value As String)
                ' m_IndividualRiskFilingDescription is on both callback lists, so Nothing here
                ' reads back as an empty string after they run.
                MyBase.SetFieldValue(Of String)(m_IndividualRiskFilingDescription, value, "IndividualRiskFilingDescription", True)
            End Set
        End Property
        Public Property GoodDriverPercentage As Decimal
            Get
                Return m_GoodDriverPercentage
            End Get
            Set(ByVal value As Decimal)
                ' This percentage is a Decimal, while m_MultiCarPercentage, m_AntiLockPercentage
                ' and the other percentage fields in the callbacks are strings. So 12.5 is held as
                ' a number here and as "12.5" text there.
                MyBase.SetFieldValue(Of Decimal)(m_GoodDriverPercentage, value, "GoodDriverPercentage", True)
            End Set
        End Property
        Public Property DamageYesNoId As Integer
            Get
                Return m_DamageYesNoId
            End Get
            Set(ByVal value As Integer)
                ' The yes/no answer is an Integer Id kept apart from m_DamageRemarks, the damage
                ' text field that the callbacks normalize.
                MyBase.SetFieldValue(Of Integer)(m_DamageYesNoId, value, "DamageYesNoId", True)
            End Set
        End Property
        Public Property PIPClassCode As Integer
            Get
                Return m_PIPClassCode
            End Get
            Set(ByVal value As Integer)
                ' This class code is an Integer, unlike the string fields m_ClassCode,
                ' m_LiabilityClassCode and m_PhysicalDamageClassCode, so leading zeros are lost:
                ' "0012" converted to Integer is stored as 12.
                MyBase.SetFieldValue(Of Integer)(m_PIPClassCode, value, "PIPClassCode", True)
            End Set
        End Property
        Public Property LowMileage As Boolean
            Get
                Return m_LowMileage
            End Get
            Set(ByVal value As Boolean)
                ' LowMileage is a flag, and VehicleAnnualMilesTypeId is not read when it is set.
                MyBase.SetFieldValue(Of Boolean)(m_LowMileage, value, "LowMileage", True)
            End Set
        End Property
        Public Property ValuationMethodTypeId As Integer
            Get
                Return m_ValuationMethodTypeId
            End Get
            Set(ByVal value As Integer)
                ' The valuation method is one Id. No amount field in this region is recalculated
                ' when it changes.
                MyBase.SetFieldValue(Of Integer)(m_ValuationMethodTypeId, value, "ValuationMethodTypeId", True)
            End Set
        End Property
        ''' <summary>
        ''' The override flag, its factor type Id and its factor are three separate fields. Setting
        ''' the flag leaves the factor at its current value, and none of the three touches
        ''' RatedVehicleDiscountSurchargeFactor.
        ''' </summary>
        Public Property DiscountSurchargeOverride As Boolean
            Get
                Return m_DiscountSurchargeOverride
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_DiscountSurchargeOverride, value, "DiscountSurchargeOverride", True)
            End Set
        End Property
        Public Property RatedVehicleDiscountSurchargeFactor As Decimal
            Get
                Return m_RatedVehicleDiscountSurchargeFactor
            End Get
            Set(ByVal value As Decimal)
                ' Factors are Decimals, so values such as 1.15 or 0.90 are held exactly. This
                ' rated factor is stored apart from DiscountSurchargeOverrideFactor.
                MyBase.SetFieldValue(Of Decimal)(m_RatedVehicleDiscountSurchargeFactor, value, "RatedVehicleDiscountSurchargeFactor", True)
            End Set
        End Property
        Public Property DiscountSurchargeOverrideFactorTypeId As Integer
            Get
                Return m_DiscountSurchargeOverrideFactorTypeId
            End Get
            Set(ByVal value As Integer)
                MyBase.SetFieldValue(Of Integer)(m_DiscountSurchargeOverrideFactorTypeId, value, "DiscountSurchargeOverrideFactorTypeId", True)
            End Set
        End Property
        Public Property DiscountSurchargeOverrideFactor As Decimal
            Get
                Return m_DiscountSurchargeOverrideFactor
            End Get
            Set(ByVal value As Decimal)
                ' Setting the override factor does not pass DiscountSurchargeOverride or its
                ' factor type Id to SetFieldValue. All three must be set separately.
                MyBase.SetFieldValue(Of Decimal)(m_DiscountSurchargeOverrideFactor, value, "DiscountSurchargeOverrideFactor", True)
            End Set
        End Property
        Public Property Historical As Boolean
            Get
                Return m_Historical
            End Get
            Set(ByVal value As Boolean)
                ' Historical is a flag only. No Added or Deleted image number is set alongside it.
                MyBase.SetFieldValue(Of Boolean)(m_Historical, value, "Historical", True)
            End Set
        End Property
        Public Property DaytimeRunningLights As Boolean
            Get
                Return m_DaytimeRunningLights
            End Get
            Set(ByVal value As Boolean)
                ' This Boolean is separate from m_DayLightPercentage, a string field that the
                ' serialization callbacks normalize.
                MyBase.SetFieldValue(Of Boolean)(m_DaytimeRunningLights, value, "DaytimeRunningLights", True)
            End Set
        End Property
        Public Property LiabilityCircularNumber As String
            Get
                Return m_LiabilityCircularNumber
            End Get
            Set(ByVal value As String)
                ' LiabilityCircularNumber and CircularNumber are two strings, both on the callback
                ' lists, and each is set by its own property.
                MyBase.SetFieldValue(Of String)(m_LiabilityCircularNumber, value, "LiabilityCircularNumber", True)
            End Set
        End Property
        ''' <summary>
        ''' Height is free text, like PayloadCapacity and TonnageInfo. No unit or numeric parsing is
        ''' applied here.
        ''' </summary>
        Public Property Height As String
            Get
                Return m_Height
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_Height, value, "Height", True)
            End Set
        End Property
        Public Property LpmpCircularIndicator As String
            Get
                Return m_LpmpCircularIndicator
            End Get
            Set(ByVal value As String)
                ' The indicator is stored as text, not as a Boolean, so "Y" and "y" stay two
                ' different values.
                MyBase.SetFieldValue(Of String)(m_LpmpCircularIndicator, value, "LpmpCircularIndicator", True)
            End Set
        End Property
        Public Property CircularNumber As String
            Get
                Return m_CircularNumber
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_CircularNumber, value, "CircularNumber", True)
            End Set
        End Property
        Public Property PerformanceInfo As String
            Get
                Return m_PerformanceInfo
            End Get
            Set(ByVal value As String)
                ' PerformanceInfo, StabilityInfo and TonnageInfo are free-text fields on both
                ' callback lists. Nothing stored here reads back as an empty string after a
                ' callback.
                MyBase.SetFieldValue(Of String)(m_PerformanceInfo, value, "PerformanceInfo", True)
            End Set
        End Property
        Public Property StabilityInfo As String
            Get
                Return m_StabilityInfo
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_StabilityInfo, value, "StabilityInfo", True)
            End Set
        End Property
        Public Property TonnageInfo As String
            Get
                Return m_TonnageInfo
            End Get
            Set(ByVal value As String)
                MyBase.SetFieldValue(Of String)(m_TonnageInfo, value, "TonnageInfo", True)
            End Set
        End Property
        Public Property PriceNewSymbol As Integer
            Get
                Return m_PriceNewSymbol
            End Get
            Set(ByVal value As Integer)
                ' PriceNewSymbol is an Integer kept apart from SymbolOverride. Storing a symbol
                ' does not set the override flag.
                MyBase.SetFieldValue(Of Integer)(m_PriceNewSymbol, value, "PriceNewSymbol", True)
            End Set
        End Property
        Public Property PayloadCapacity As String
            Get
                Return m_PayloadCapacity
            End Get
            Set(ByVal value As String)
                ' Payload capacity is text, while CurbWeight below is an Integer. Nothing here
                ' converts between them.
                MyBase.SetFieldValue(Of String)(m_PayloadCapacity, value, "PayloadCapacity", True)
            End Set
        End Property
        Public Property ISOBodyStyle As String
            Get
                Return m_ISOBodyStyle
            End Get
            Set(ByVal value As String)
                ' ISOBodyStyle goes through SetFieldValue, but ExternalVehicleBodyStyleDscr
                ' further down is assigned directly. The two body style fields are independent.
                MyBase.SetFieldValue(Of String)(m_ISOBodyStyle, value, "ISOBodyStyle", True)
            End Set
        End Property
        Public Property ElectronicStabilityTypeID As Integer
            Get
                Return m_ElectronicStabilityTypeID
            End Get
            Set(ByVal value As Integer)
                ' The electronic stability Id is separate from the StabilityInfo text above.
                MyBase.SetFieldValue(Of Integer)(m_ElectronicStabilityTypeID, value, "ElectronicStabilityTypeID", True)
            End Set
        End Property
        Public Property CurbWeight As Integer
            Get
                Return m_CurbWeight
            End Get
            Set(ByVal value As Integer)
                ' CurbWeight is a whole-number Integer, so a weight with a fraction must be
                ' rounded by the caller before it is stored.
                MyBase.SetFieldValue(Of Integer)(m_CurbWeight, value, "CurbWeight", True)
            End Set
        End Property
        Public Property LPMPSymbolDistribution_Date As InsDateTime
            Get
                ' This date is on the callbacks' date list. After serialization or
                ' deserialization, an InsDateTime that reports IsNothing has had SetToEmpty called
                ' on it.
                Return m_LPMPSymbolDistribution_Date
            End Get
            Set(ByVal value As InsDateTime)
                ' The explicit Of InsDateTime fixes the type argument even where the value's type
                ' could be inferred differently.
                MyBase.SetFieldValue(Of InsDateTime)(m_LPMPSymbolDistribution_Date, value, "LPMPSymbolDistribution_Date", True)
            End Set
        End Property
        Public Property Description As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                ' Description is stored text. DisplayString is rebuilt from Year, Make and Model
                ' on each read, so neither one feeds the other.
                MyBase.SetFieldValue(Of String)(m_Description, value, "Description", True)
            End Set
        End Property
        Public Property HasCustomizationExclusion As Boolean
            Get
                Return m_HasCustomizationExclusion
            End Get
            Set(ByVal value As Boolean)
                ' HasCustomizationExclusion and IsCustomizedVehicle are separate flags. Each
                ' setter passes only its own field.
                MyBase.SetFieldValue(Of Boolean)(m_HasCustomizationExclusion, value, "HasCustomizationExclusion", True)
            End Set
        End Property
        Public Property HasManualDiscount As Boolean
            Get
                Return m_HasManualDiscount
            End Get
            Set(ByVal value As Boolean)
                ' HasManualDiscount is kept apart from DiscountSurchargeOverride and its factors.
                ' Setting it changes none of them.
                MyBase.SetFieldValue(Of Boolean)(m_HasManualDiscount, value, "HasManualDiscount", True)
            End Set
        End Property
        Public Property IsConvertibleVehicle As Boolean
            Get
                Return m_IsConvertibleVehicle
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsConvertibleVehicle, value, "IsConvertibleVehicle", True)
            End Set
        End Property
        Public Property IsUsedAsShowroom As Boolean
            Get
                Return m_IsUsedAsShowroom
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsUsedAsShowroom, value, "IsUsedAsShowroom", True)
            End Set
        End Property
        Public Property IsCustomizedVehicle As Boolean
            Get
                Return m_IsCustomizedVehicle
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsCustomizedVehicle, value, "IsCustomizedVehicle", True)
            End Set
        End Property
        Public Property SalvagedBranded As Boolean
            Get
                Return m_SalvagedBranded
            End Get
            Set(ByVal value As Boolean)
                ' SalvagedBranded and HasSalvagedTitle are two independent flags, and
                ' BrandedTitleDate is a third field. None of their setters reads the others.
                MyBase.SetFieldValue(Of Boolean)(m_SalvagedBranded, value, "SalvagedBranded", True)
            End Set
        End Property
        Public Property IsIndividuallyOwned As Boolean
            Get
                Return m_IsIndividuallyOwned
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsIndividuallyOwned, value, "IsIndividuallyOwned", True)
            End Set
        End Property
        Public Property IsPrincipallyOperatedByEmployees As Boolean
            Get
                Return m_IsPrincipallyOperatedByEmployees
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsPrincipallyOperatedByEmployees, value, "IsPrincipallyOperatedByEmployees", True)
            End Set
        End Property
        Public Property IsProhibitedVehicle As Boolean
            Get
                Return m_IsProhibitedVehicle
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsProhibitedVehicle, value, "IsProhibitedVehicle", True)
            End Set
        End Property
        ''' <summary>
        ''' Each ...Override flag is stored apart from the flag beside it. Setting
        ''' IsProhibitedVehicleOverride does not change IsProhibitedVehicle, and the high risk pair
        ''' below works the same way.
        ''' </summary>
        Public Property IsProhibitedVehicleOverride As Boolean
            Get
                Return m_IsProhibitedVehicleOverride
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsProhibitedVehicleOverride, value, "IsProhibitedVehicleOverride", True)
            End Set
        End Property
        Public Property IsHighRiskVehicle As Boolean
            Get
                Return m_IsHighRiskVehicle
            End Get
            Set(ByVal value As Boolean)
                ' Like IsProhibitedVehicle, the high risk flag has an override partner, and each
                ' is passed to SetFieldValue on its own.
                MyBase.SetFieldValue(Of Boolean)(m_IsHighRiskVehicle, value, "IsHighRiskVehicle", True)
            End Set
        End Property
        Public Property IsHighRiskVehicleOverride As Boolean
            Get
                Return m_IsHighRiskVehicleOverride
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsHighRiskVehicleOverride, value, "IsHighRiskVehicleOverride", True)
            End Set
        End Property
        Public Property IsFromGrayMarket As Boolean
            Get
                Return m_IsFromGrayMarket
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_IsFromGrayMarket, value, "IsFromGrayMarket", True)
            End Set
        End Property
        Public Property HasSalvagedTitle As Boolean
            Get
                Return m_HasSalvagedTitle
            End Get
            Set(ByVal value As Boolean)
                MyBase.SetFieldValue(Of Boolean)(m_HasSalvagedTitle, value, "HasSalvagedTitle", True)
            End Set
        End Property
        ''' <summary>
        ''' Unlike most properties in this class, this setter assigns the field directly and does
        ''' not call SetFieldValue. Whatever SetFieldValue does for a change therefore does not
        ''' happen when this value is set.
        ''' </summary>
        Public Property ExternalVehicleBodyStyleDscr As String
            Get
                ' m_ExternalVehicleBodyStyleDscr is still on both callback lists, so a Nothing
                ' stored through this direct assignment becomes an empty string after
                ' serialization.
                Return Me.m_ExternalVehicleBodyStyleDscr
            End Get
            Set(ByVal value As String)
                ' Whatever arrives is stored, including Nothing. No change-tracking call sits
                ' between the caller and the field.
                Me.m_ExternalVehicleBodyStyleDscr = value
            End Set
        End Property
        ''' <summary>
        ''' Also assigned directly, without SetFieldValue. The value is a String even though the
        ''' name ends in Id, so it is kept as text: "07" and "7" stay two different values.
        ''' </summary>
        Public Property ExternalVehicleBodyTypeId As String
            Get
                ' The String Id is on both callback lists too, so Nothing turns into an empty
                ' string once a callback runs.
                Return Me.m_ExternalVehicleBodyTypeId
            End Get
            Set(ByVal value As String)
                ' A direct assignment like the one above. Values such as "07" and "7" are stored
                ' exactly as passed.
                Me.m_ExternalVehicleBodyTypeId = value
            End Set
        End Property
        Public Property ExternalUnitId As String
            Get
                Return Me.m_ExternalUnitId
            End Get
            Set(ByVal value As String)
                ' From here on, the calls use Me and let the type argument be inferred from the
                ' field and the value. When both have the same type, this gives the same T as the
                ' explicit (Of ...) form above. A call through Me reaches an override of
                ' SetFieldValue in this class if one exists.
                Me.SetFieldValue(Me.m_ExternalUnitId, value, "ExternalUnitId", True)
            End Set
        End Property
        Public Property ExternalRateAttribute As String
            Get
                Return Me.m_ExternalRateAttribute
            End Get
            Set(ByVal value As String)
                ' m_ExternalRateAttribute is on both callback lists. Unlike the two External...
                ' properties above, it goes through SetFieldValue.
                Me.SetFieldValue(Me.m_ExternalRateAttribute, value, "ExternalRateAttribute", True)
            End Set
        End Property
        Public Property ExternalPreviousLossIndicator As Boolean
            Get
                Return Me.m_ExternalPreviousLossIndicator
            End Get
            Set(ByVal value As Boolean)
                ' This Boolean is separate from m_LossRiskPredictionScore, a string that the
                ' callbacks normalize.
                Me.SetFieldValue(Me.m_ExternalPreviousLossIndicator, value, "ExternalPreviousLossIndicator", True)
            End Set
        End Property
        Public Property VehicleTypeIDSystemGenerated As Integer
            Get
                Return Me.m_VehicleTypeIDSystemGenerated
            End Get
            Set(ByVal value As Integer)
                ' This Integer is distinct from m_VehicleType, a string on the callback lists.
                ' Setting it does not pass that field to SetFieldValue.
                Me.SetFieldValue(Me.m_VehicleTypeIDSystemGenerated, value, "VehicleTypeIDSystemGenerated", True)
            End Set
        End Property
        Public Property HasSpecialBumpers As Boolean
            Get
                Return Me.m_HasSpecialBumpers
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_HasSpecialBumpers, value, "HasSpecialBumpers", True)
            End Set
        End Property
        Public Property HasTractionControlSystem As Boolean
            Get
                Return Me.m_HasTractionControlSystem
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_HasTractionControlSystem, value, "HasTractionControlSystem", True)
            End Set
        End Property
        Public Property HasAntiLockBrakes As Boolean
            Get
                Return Me.m_HasAntiLockBrakes
            End Get
            Set(ByVal value As Boolean)
                ' HasAntiLockBrakes is a flag. m_AntiLockPercentage, a string normalized in the
                ' callbacks, is a separate field that this setter does not pass.
                Me.SetFieldValue(Me.m_HasAntiLockBrakes, value, "HasAntiLockBrakes", True)
            End Set
        End Property
        Public Property VINLookupPerformed As Boolean
            Get
                Return Me.m_VINLookupPerformed
            End Get
            Set(ByVal value As Boolean)
                ' The lookup flag is separate from m_Vin. Setting it to True does not check that
                ' Vin holds anything.
                Me.SetFieldValue(Me.m_VINLookupPerformed, value, "VINLookupPerformed", True)
            End Set
        End Property
        ''' <summary>
        ''' Built from Year, Make and Model on every read, so it has no backing field and no setter,
        ''' and SetFieldValue never sees it. String.Format writes a Nothing argument as an empty
        ''' string and keeps the spaces. Year 2015, Make "MakeA", Model "ModelB" gives "2015 MakeA
        ''' ModelB". With Make left as Nothing, the result is "2015  ModelB" with two spaces.
        ''' </summary>
        Public ReadOnly Property DisplayString As String
            Get
                ' Each read builds a new string. After a serialization callback, Make and Model
                ' hold empty strings rather than Nothing, which gives the same text as Nothing.
                Return String.Format("{0} {1} {2}", Me.Year, Me.Make, Me.Model)
            End Get
        End Property
        ''' <summary>
        ''' A Byte holds only 0 to 255.
        ''' </summary>
        Public Property InteractionAdjustmentLevel As Byte
            Get
                Return Me.m_InteractionAdjustmentLevel
            End Get
            Set(ByVal value As Byte)
                ' Both arguments are Byte, so the inferred type argument is Byte and no widening
                ' to Integer happens in this call.
                Me.SetFieldValue(Me.m_InteractionAdjustmentLevel, value, "InteractionAdjustmentLevel", True)
            End Set
        End Property
        Public Property InteractionAdjustmentFactor As Decimal
            Get
                Return Me.m_InteractionAdjustmentFactor
            End Get
            Set(ByVal value As Decimal)
                ' The factor and InteractionAdjustmentLevel are separate. Storing a level does not
                ' compute a factor.
                Me.SetFieldValue(Me.m_InteractionAdjustmentFactor, value, "InteractionAdjustmentFactor", True)
            End Set
        End Property
        ''' <summary>
        ''' AddedImageNum and DeletedImageNum implement IPDetObjWithAddedDeletedImageNum. Code that
        ''' works on this record through that interface reads and writes these same fields.
        ''' </summary>
        Public Property AddedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return Me.m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                ' Added and deleted image numbers are stored independently. AddedImageNum 3 with
                ' DeletedImageNum 2 is accepted as it stands.
                Me.SetFieldValue(Me.m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property
        Public Property DeletedImageNum As Integer Implements IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return Me.m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                Me.SetFieldValue(Me.m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property
        Public Property IsUsedOnPremises As Boolean
            Get
                Return Me.m_IsUsedOnPremises
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_IsUsedOnPremises, value, "IsUsedOnPremises", True)
            End Set
        End Property
        Public Property IsNonTruckingUse As Boolean
            Get
                Return Me.m_IsNonTruckingUse
            End Get
            Set(ByVal value As Boolean)
                ' IsNonTruckingUse and IsUsedOnPremises are separate flags, each set by its own
                ' call.
                Me.SetFieldValue(Me.m_IsNonTruckingUse, value, "IsNonTruckingUse", True)
            End Set
        End Property
        Public Property LeasingCompany As String
            Get
                Return Me.m_LeasingCompany
            End Get
            Set(ByVal value As String)
                ' m_LeasingCompany is on both callback lists, so Nothing here reads back as an
                ' empty string after they run.
                Me.SetFieldValue(Me.m_LeasingCompany, value, "LeasingCompany", True)
            End Set
        End Property
        Public Property FirstAddedDate As InsDateTime
            Get
                Return Me.m_FirstAddedDate
            End Get
            Set(ByVal value As InsDateTime)
                ' FirstAddedDate is on the callbacks' date list, so an InsDateTime reporting
                ' IsNothing gets SetToEmpty after serialization or deserialization.
                Me.SetFieldValue(Me.m_FirstAddedDate, value, "FirstAddedDate", True)
            End Set
        End Property
        Public Property WaiveVehicleInspection As Boolean
            Get
                Return Me.m_WaiveVehicleInspection
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_WaiveVehicleInspection, value, "WaiveVehicleInspection", True)
            End Set
        End Property
        ''' <summary>
        ''' A Byte, so only 0 to 255 fits. Converting a larger number with CByte raises
        ''' OverflowException before the setter runs. The reason Id is stored apart from
        ''' WaiveVehicleInspection, and setting one leaves the other unchanged.
        ''' </summary>
        Public Property WaiveVehicleInspectionReasonID As Byte
            Get
                Return Me.m_WaiveVehicleInspectionReasonID
            End Get
            Set(ByVal value As Byte)
                Me.SetFieldValue(Me.m_WaiveVehicleInspectionReasonID, value, "WaiveVehicleInspectionReasonID", True)
            End Set
        End Property
        Public Property PhotosNotReceived As Boolean
            Get
                Return Me.m_PhotosNotReceived
            End Get
            Set(ByVal value As Boolean)
                ' This flag is separate from m_PhotoInspectionDate, which is on the callbacks'
                ' date list. Setting it does not touch that date.
                Me.SetFieldValue(Me.m_PhotosNotReceived, value, "PhotosNotReceived", True)
            End Set
        End Property
        Public Property HasDrivecamContract As Boolean
            Get
                Return Me.m_HasDrivecamContract
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_HasDrivecamContract, value, "HasDrivecamContract", True)
            End Set
        End Property
        Public Property IsVhsRequired As Boolean
            Get
                Return Me.m_IsVhsRequired
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_IsVhsRequired, value, "IsVhsRequired", True)
            End Set
        End Property
        Public Property IsOperatedByNamedInsured As Boolean
            Get
                Return Me.m_IsOperatedByNamedInsured
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_IsOperatedByNamedInsured, value, "IsOperatedByNamedInsured", True)
            End Set
        End Property
        Public Property HasMechanicalLift As Boolean
            Get
                Return Me.m_HasMechanicalLift
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_HasMechanicalLift, value, "HasMechanicalLift", True)
            End Set
        End Property
        Public Property IsFloodVehicle As Boolean
            Get
                Return Me.m_IsFloodVehicle
            End Get
            Set(ByVal value As Boolean)
                ' IsFloodVehicle is set without passing SalvagedBranded, HasSalvagedTitle or
                ' BrandedTitleDate to SetFieldValue.
                Me.SetFieldValue(Me.m_IsFloodVehicle, value, "IsFloodVehicle", True)
            End Set
        End Property
        Public Property BrandedTitleDate As InsDateTime
            Get
                Return Me.m_BrandedTitleDate
            End Get
            Set(ByVal value As InsDateTime)
                ' BrandedTitleDate is on the callbacks' date list. Storing a date here does not
                ' set SalvagedBranded or HasSalvagedTitle.
                Me.SetFieldValue(Me.m_BrandedTitleDate, value, "BrandedTitleDate", True)
            End Set
        End Property
        Public Property HasVinEtching As Boolean
            Get
                Return Me.m_HasVinEtching
            End Get
            Set(ByVal value As Boolean)
                Me.SetFieldValue(Me.m_HasVinEtching, value, "HasVinEtching", True)
            End Set
        End Property
        ''' <summary>
        ''' The getter never returns Nothing. On the first read, or after Nothing has been set, it
        ''' creates an empty IdValue and keeps it.
        ''' </summary>
        Public Property RegisteredOwnerDriverNum As IdValue
            Get
                ' IsNothing is True only for a Nothing reference. An IdValue that exists but holds
                ' no id is kept and returned as is.
                If IsNothing(Me.m_RegisteredOwnerDriverNum) Then
                    ' This assignment does not go through SetFieldValue, so reading the property
                    ' fills the field without passing anything to SetFieldValue. A caller that
                    ' sets Nothing gets a new, distinct IdValue on the next read, not Nothing.
                    Me.m_RegisteredOwnerDriverNum = New IdValue
                End If
                ' The same instance is returned on every read until the setter runs again. A
                ' caller that changes the returned IdValue therefore changes the stored one
                ' without going through SetFieldValue.
                Return Me.m_RegisteredOwnerDriverNum
            End Get
            Set(ByVal value As IdValue)
                ' Nothing is accepted here. The getter replaces it with a new IdValue on the next
                ' read.
                Me.SetFieldValue(Me.m_RegisteredOwnerDriverNum, value, "RegisteredOwnerDriverNum", True)
            End Set
        End Property

#End Region

    End Class

End Namespace
