' Gives Vehicle, which derives from InsPolicyDetailTableObject, its read/write rating values:
' flags, type ids, whole-number percentages, Decimal amounts and premiums, dates, class codes and
' watercraft hull details. Every getter except ManualYouthfulOperatorNum just returns its m_
' backing field. Every setter hands the backing field, the new value, a literal field name and the
' constant True to the shared SetFieldValue routine, so all writes take one path. No setter reads
' or changes any other property, so callers must keep related values, such as a flag and its
' amount, consistent themselves.
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
  Partial Public Class Vehicle
    Inherits InsPolicyDetailTableObject

#Region "Public Properties"
    ''' <summary>
    ''' Whole-number value with no range or sign check in the setter, so any Integer, including zero
    ''' or a negative, goes to SetFieldValue unchanged. It has its own field, apart from Miles
    ''' further down, so writing one leaves the other as it was.
    ''' </summary>
    Public Property AnnualMiles As Integer
      Get
        Return m_AnnualMiles
      End Get
      Set(ByVal Value As Integer)
        ' The backing field and the literal name travel together, so one shared routine can serve
        ' every property. The compiler does not tie the string to the property name, so a rename
        ' must update the string by hand.
        SetFieldValue(m_AnnualMiles, Value, "AnnualMiles", True)
      End Set
    End Property

    ''' <summary>
    ''' Stored flag only. Its field is separate from the Integer MotorcycleLayupTypeId further down,
    ''' and neither setter touches the other.
    ''' </summary>
    Public Property LayupCredit As Boolean
      Get
        Return m_LayupCredit
      End Get
      Set(ByVal Value As Boolean)
        ' The trailing argument is the constant True on every setter here, so no property in this
        ' class passes a different value for it.
        SetFieldValue(m_LayupCredit, Value, "LayupCredit", True)
      End Set
    End Property

    Public Property JointOwned As Boolean
      Get
        Return m_JointOwned
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_JointOwned, Value, "JointOwned", True)
      End Set
    End Property

    ''' <summary>
    ''' BodyStyleId and BodyTypeId further down are two distinct Integer fields, and assigning one
    ''' does not touch the other.
    ''' </summary>
    Public Property BodyStyleId As Integer
      Get
        Return m_BodyStyleId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_BodyStyleId, Value, "BodyStyleId", True)
      End Set
    End Property

    ''' <summary>
    ''' CompanySurcharge and CompanyAuto are independent flags, each with its own field and its own
    ''' name string.
    ''' </summary>
    Public Property CompanySurcharge As Boolean
      Get
        Return m_CompanySurcharge
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_CompanySurcharge, Value, "CompanySurcharge", True)
      End Set
    End Property

    Public Property RolloverDiscount As Boolean
      Get
        Return m_RolloverDiscount
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_RolloverDiscount, Value, "RolloverDiscount", True)
      End Set
    End Property

    ''' <summary>
    ''' Percentages are held as Integer, so only whole values can be stored, and the setter applies
    ''' no 0 to 100 limit.
    ''' </summary>
    Public Property AccidentPreventionDiscountPercentage As Integer
      Get
        Return m_AccidentPreventionDiscountPercentage
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_AccidentPreventionDiscountPercentage, Value, "AccidentPreventionDiscountPercentage", True)
      End Set
    End Property

    ''' <summary>
    ''' Length is an Integer, HullLength later is a String and TrailerLength is another Integer.
    ''' Each has its own field, so the three never update one another.
    ''' </summary>
    Public Property Length As Integer
      Get
        Return m_Length
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_Length, Value, "Length", True)
      End Set
    End Property

    ''' <summary>
    ''' The getter returns the field as it stands, without the create-on-read step that
    ''' ManualYouthfulOperatorNum uses. The setter goes through SetFieldValue like every other
    ''' property.
    ''' </summary>
    Public Property EffectiveDate As InsDateTime
      Get
        Return m_EffectiveDate
      End Get
      Set(ByVal Value As InsDateTime)
        SetFieldValue(m_EffectiveDate, Value, "EffectiveDate", True)
      End Set
    End Property

    ''' <summary>
    ''' No ordering between OdometerDate, EffectiveDate and PhotoInspectionDate is checked when any
    ''' of them is set.
    ''' </summary>
    Public Property OdometerDate As InsDateTime
      Get
        Return m_OdometerDate
      End Get
      Set(ByVal Value As InsDateTime)
        SetFieldValue(m_OdometerDate, Value, "OdometerDate", True)
      End Set
    End Property

    ''' <summary>
    ''' Money-like values such as this one use Decimal, which keeps exact base-ten fractions.
    ''' ActualCashValue further down is an Integer, so it cannot hold cents.
    ''' </summary>
    Public Property MarketValue As Decimal
      Get
        Return m_MarketValue
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_MarketValue, Value, "MarketValue", True)
      End Set
    End Property

    ''' <summary>
    ''' RestraintId and RestraintDiscountPercentage are stored apart, and changing the id does not
    ''' recompute the percentage here.
    ''' </summary>
    Public Property RestraintId As Integer
      Get
        Return m_RestraintId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_RestraintId, Value, "RestraintId", True)
      End Set
    End Property

    ''' <summary>
    ''' This Boolean is distinct from the PhysicalDamageClassCode string and from the Damage flag,
    ''' and each of the three has its own field.
    ''' </summary>
    Public Property PhysicalDamage As Boolean
      Get
        Return m_PhysicalDamage
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_PhysicalDamage, Value, "PhysicalDamage", True)
      End Set
    End Property

    ''' <summary>
    ''' AntiLockTypeId, AbsId and Abs are three separate fields. The code keeps no link between the
    ''' two Integer ids, or between AbsId and the Abs flag.
    ''' </summary>
    Public Property AntiLockTypeId As Integer
      Get
        Return m_AntiLockTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_AntiLockTypeId, Value, "AntiLockTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' ManualClass does not gate the Class setter, so Class can be written whatever this flag
    ''' holds.
    ''' </summary>
    Public Property ManualClass As Boolean
      Get
        Return m_ManualClass
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_ManualClass, Value, "ManualClass", True)
      End Set
    End Property

    ''' <summary>
    ''' Class is a Visual Basic keyword, so the property name is bracketed. The name string passed
    ''' to SetFieldValue is plain "Class", without brackets.
    ''' </summary>
    Public Property [Class] As String
      Get
        Return m_Class
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_Class, Value, "Class", True)
      End Set
    End Property

    Public Property RestraintDiscountPercentage As Integer
      Get
        Return m_RestraintDiscountPercentage
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_RestraintDiscountPercentage, Value, "RestraintDiscountPercentage", True)
      End Set
    End Property

    ''' <summary>
    ''' PremiumFullterm and PremiumChangeWritten further down are independent Decimals, and neither
    ''' is derived from the other in this code.
    ''' </summary>
    Public Property PremiumFullterm As Decimal
      Get
        Return m_PremiumFullterm
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_PremiumFullterm, Value, "PremiumFullterm", True)
      End Set
    End Property

    ''' <summary>
    ''' The amount is a Decimal and MultiCar is a Boolean. Setting MultiCar to False does not zero
    ''' this amount.
    ''' </summary>
    Public Property MultiCarDiscountAmount As Decimal
      Get
        Return m_MultiCarDiscountAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_MultiCarDiscountAmount, Value, "MultiCarDiscountAmount", True)
      End Set
    End Property

    Public Property CompanyAuto As Boolean
      Get
        Return m_CompanyAuto
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_CompanyAuto, Value, "CompanyAuto", True)
      End Set
    End Property

    ''' <summary>
    ''' Stored as a String rather than a number, so no numeric parsing or check happens on
    ''' assignment. An empty string or Nothing is passed on as given.
    ''' </summary>
    Public Property SeatingCapacity As String
      Get
        Return m_SeatingCapacity
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_SeatingCapacity, Value, "SeatingCapacity", True)
      End Set
    End Property

    Public Property MultiCar As Boolean
      Get
        Return m_MultiCar
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_MultiCar, Value, "MultiCar", True)
      End Set
    End Property

    Public Property AbsId As Integer
      Get
        Return m_AbsId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_AbsId, Value, "AbsId", True)
      End Set
    End Property

    Public Property Abs As Boolean
      Get
        Return m_Abs
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_Abs, Value, "Abs", True)
      End Set
    End Property

    Public Property Leased As Boolean
      Get
        Return m_Leased
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_Leased, Value, "Leased", True)
      End Set
    End Property

    Public Property LossFreeTypeId As Integer
      Get
        Return m_LossFreeTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_LossFreeTypeId, Value, "LossFreeTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' Airbag, Seatbelt and PassiveRestraintAmount are each stored separately. A True flag neither
    ''' sets nor requires an amount.
    ''' </summary>
    Public Property Airbag As Boolean
      Get
        Return m_Airbag
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_Airbag, Value, "Airbag", True)
      End Set
    End Property

    ''' <summary>
    ''' Miles has its own field, independent of AnnualMiles, and nothing here keeps the two
    ''' consistent.
    ''' </summary>
    Public Property Miles As Integer
      Get
        Return m_Miles
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_Miles, Value, "Miles", True)
      End Set
    End Property

    Public Property PerformanceTypeId As Integer
      Get
        Return m_PerformanceTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_PerformanceTypeId, Value, "PerformanceTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' This flag is independent of the Liability-prefixed amounts, strings and flags near the end
    ''' of the class, and none of them is set from it.
    ''' </summary>
    Public Property Liability As Boolean
      Get
        Return m_Liability
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_Liability, Value, "Liability", True)
      End Set
    End Property

    ''' <summary>
    ''' Fee values such as this one are Decimal, and the setter neither rounds them nor rejects
    ''' negatives.
    ''' </summary>
    Public Property MccaCollectionFeeAmount As Decimal
      Get
        Return m_MccaCollectionFeeAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_MccaCollectionFeeAmount, Value, "MccaCollectionFeeAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' This is the only getter in the class that creates its value on read. When the field is
    ''' Nothing it first stores a new IdValue, so callers can use members of the result without a
    ''' null check.
    ''' </summary>
    Public Property ManualYouthfulOperatorNum As IdValue
      Get
        ' The lazy creation assigns the field directly instead of going through SetFieldValue, so
        ' it bypasses the path every setter uses. Assigning Nothing through the setter is allowed,
        ' and the next read replaces it with a fresh IdValue.
        If m_ManualYouthfulOperatorNum Is Nothing Then m_ManualYouthfulOperatorNum = New IdValue
        Return m_ManualYouthfulOperatorNum
      End Get
      Set(ByVal value As IdValue)
        ' The setter passes value straight through, Nothing included, and creates no IdValue
        ' itself; only the getter does that.
        SetFieldValue(m_ManualYouthfulOperatorNum, value, "ManualYouthfulOperatorNum", True)
      End Set
    End Property

    ''' <summary>
    ''' Empty strings and Nothing are passed to SetFieldValue as given, with no trimming.
    ''' </summary>
    Public Property Model As String
      Get
        Return m_Model
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_Model, Value, "Model", True)
      End Set
    End Property

    Public Property BodyTypeId As Integer
      Get
        Return m_BodyTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_BodyTypeId, Value, "BodyTypeId", True)
      End Set
    End Property

    Public Property MotorcycleRacingModified As Boolean
      Get
        Return m_MotorcycleRacingModified
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_MotorcycleRacingModified, Value, "MotorcycleRacingModified", True)
      End Set
    End Property

    ''' <summary>
    ''' A stored figure that is not derived from PremiumFullterm or from any other premium in this
    ''' class.
    ''' </summary>
    Public Property PremiumChangeWritten As Decimal
      Get
        Return m_PremiumChangeWritten
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_PremiumChangeWritten, Value, "PremiumChangeWritten", True)
      End Set
    End Property

    Public Property Damage As Boolean
      Get
        Return m_Damage
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_Damage, Value, "Damage", True)
      End Set
    End Property

    ''' <summary>
    ''' This amount is an Integer, so fractional values cannot be stored, unlike the Decimal amounts
    ''' elsewhere in this class.
    ''' </summary>
    Public Property PassiveRestraintAmount As Integer
      Get
        Return m_PassiveRestraintAmount
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_PassiveRestraintAmount, Value, "PassiveRestraintAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' An Integer, unlike the Decimal MarketValue, so it holds no fractions and nothing beyond the
    ''' Integer range.
    ''' </summary>
    Public Property ActualCashValue As Integer
      Get
        Return m_ActualCashValue
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_ActualCashValue, Value, "ActualCashValue", True)
      End Set
    End Property

    Public Property ExtraHazard As Boolean
      Get
        Return m_ExtraHazard
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_ExtraHazard, Value, "ExtraHazard", True)
      End Set
    End Property

    ''' <summary>
    ''' Declared Private but implementing IPDetObjWithDisplayNum.DisplayNum, so code outside the
    ''' class reaches it only through that interface, for example CType(vehicle,
    ''' IPDetObjWithDisplayNum).DisplayNum.
    ''' </summary>
    Private Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
      Get
        ' The backing field is m_VehicleDisplayNum, whose name differs from the property's.
        Return m_VehicleDisplayNum
      End Get
      Set(ByVal value As Integer)
        ' "VehicleDisplayNum" is the one name string in this class that differs from its property
        ' name. Anything keyed on that string sees this value under the Vehicle-prefixed name.
        SetFieldValue(m_VehicleDisplayNum, value, "VehicleDisplayNum", True)
      End Set
    End Property

    Public Property CollisionTypeId As Integer
      Get
        Return m_CollisionTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_CollisionTypeId, Value, "CollisionTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' PipTypeId, RejectionPipWorkLossId and PipWorkLossPersonId are separate Integer ids, and no
    ''' cross-check between them happens here.
    ''' </summary>
    Public Property PipTypeId As Integer
      Get
        Return m_PipTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_PipTypeId, Value, "PipTypeId", True)
      End Set
    End Property

    Public Property AntiTheftAmount As Integer
      Get
        Return m_AntiTheftAmount
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_AntiTheftAmount, Value, "AntiTheftAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' An Integer rather than a Boolean, stored apart from PhotoInspectionDate. Setting one neither
    ''' clears nor fills the other.
    ''' </summary>
    Public Property PhotoInspection As Integer
      Get
        Return m_PhotoInspection
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_PhotoInspection, Value, "PhotoInspection", True)
      End Set
    End Property

    Public Property PhotoInspectionDate As InsDateTime
      Get
        Return m_PhotoInspectionDate
      End Get
      Set(ByVal Value As InsDateTime)
        SetFieldValue(m_PhotoInspectionDate, Value, "PhotoInspectionDate", True)
      End Set
    End Property

    ''' <summary>
    ''' HasUnderinsured and HasUninsured are independent flags. The lowercase parameter name has no
    ''' effect, because Visual Basic identifiers are case-insensitive.
    ''' </summary>
    Public Property HasUnderinsured As Boolean
      Get
        Return m_HasUnderinsured
      End Get
      Set(ByVal value As Boolean)
        SetFieldValue(m_HasUnderinsured, value, "HasUnderinsured", True)
      End Set
    End Property

    Public Property HasUninsured As Boolean
      Get
        Return m_HasUninsured
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_HasUninsured, Value, "HasUninsured", True)
      End Set
    End Property

    ''' <summary>
    ''' NonOwned and NonOwnedNamedSpecificVehicle are separate flags, and nothing here requires one
    ''' when the other is True.
    ''' </summary>
    Public Property NonOwned As Boolean
      Get
        Return m_NonOwned
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_NonOwned, Value, "NonOwned", True)
      End Set
    End Property

    ''' <summary>
    ''' Public and also the implementation of IObjWithLinkNumber.LinkNumber. Reads and writes
    ''' through the interface or through the class reach the same field and the same SetFieldValue
    ''' path.
    ''' </summary>
    Public Property LinkNumber As String Implements Interfaces.IObjWithLinkNumber.LinkNumber
      Get
        Return m_LinkNumber
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_LinkNumber, value, "LinkNumber", True)
      End Set
    End Property

    Public Property ExcludedDesignatedVehicle As Boolean
      Get
        Return m_ExcludedDesignatedVehicle
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_ExcludedDesignatedVehicle, Value, "ExcludedDesignatedVehicle", True)
      End Set
    End Property

    ''' <summary>
    ''' TrailerLength is an Integer field separate from Length, and writing it leaves Length
    ''' unchanged.
    ''' </summary>
    Public Property TrailerLength As Integer
      Get
        Return m_TrailerLength
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_TrailerLength, value, "TrailerLength", True)
      End Set
    End Property

    Public Property Garaged As Boolean
      Get
        Return m_Garaged
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_Garaged, Value, "Garaged", True)
      End Set
    End Property

    Public Property OwnerInformationId As Integer
      Get
        Return m_OwnerInformationId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_OwnerInformationId, Value, "OwnerInformationId", True)
      End Set
    End Property

    ''' <summary>
    ''' Unlike ManualYouthfulOperatorNum, this getter creates nothing on read, so it returns Nothing
    ''' whenever the field holds Nothing, and callers must check before using it.
    ''' </summary>
    Public Property DriverAssignId() As IdValue
      Get
        Return m_DriverAssignId
      End Get
      Set(value As IdValue)
        SetFieldValue(m_DriverAssignId, value, "DriverAssignId", True)
      End Set
    End Property

    ''' <summary>
    ''' Same as DriverAssignId: the IdValue is returned as stored, so a field holding Nothing reads
    ''' as Nothing.
    ''' </summary>
    Public Property AssignedDriverNum() As IdValue
      Get
        Return m_AssignedDriverNum
      End Get
      Set(value As IdValue)
        SetFieldValue(m_AssignedDriverNum, value, "AssignedDriverNum", True)
      End Set
    End Property

    ''' <summary>
    ''' The empty parentheses after the name are optional syntax and change nothing; it behaves like
    ''' the other Integer properties.
    ''' </summary>
    Public Property HpccTypeId() As Integer
      Get
        Return m_HpccTypeId
      End Get
      Set(value As Integer)
        SetFieldValue(m_HpccTypeId, value, "HpccTypeId", True)
      End Set
    End Property

    Public Property NonOwnedNamedSpecificVehicle As Boolean
      Get
        Return m_NonOwnedNamedSpecificVehicle
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_NonOwnedNamedSpecificVehicle, Value, "NonOwnedNamedSpecificVehicle", True)
      End Set
    End Property

    Public Property PersonsInHouseholdId As Integer
      Get
        Return m_PersonsInHouseholdId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_PersonsInHouseholdId, Value, "PersonsInHouseholdId", True)
      End Set
    End Property

    Public Property Seatbelt As Boolean
      Get
        Return m_Seatbelt
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_Seatbelt, Value, "Seatbelt", True)
      End Set
    End Property

    ''' <summary>
    ''' No bound is enforced, so any Integer, negative included, is passed on unchanged.
    ''' </summary>
    Public Property CarPoolDays As Integer
      Get
        Return m_CarPoolDays
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_CarPoolDays, Value, "CarPoolDays", True)
      End Set
    End Property

    Public Property RejectionPipWorkLossId As Integer
      Get
        Return m_RejectionPipWorkLossId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_RejectionPipWorkLossId, Value, "RejectionPipWorkLossId", True)
      End Set
    End Property

    ''' <summary>
    ''' A Decimal premium held on its own and not added into PremiumFullterm by this code.
    ''' </summary>
    Public Property SupplementalSpousalLiabilityPremium As Decimal
      Get
        Return m_SupplementalSpousalLiabilityPremium
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_SupplementalSpousalLiabilityPremium, Value, "SupplementalSpousalLiabilityPremium", True)
      End Set
    End Property

    ''' <summary>
    ''' DmvFeeAmount and PointsSurchargeAmount are independent Decimal fields, and neither is summed
    ''' into any premium property here.
    ''' </summary>
    Public Property DmvFeeAmount As Decimal
      Get
        Return m_DmvFeeAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_DmvFeeAmount, Value, "DmvFeeAmount", True)
      End Set
    End Property

    Public Property PointsSurchargeAmount As Decimal
      Get
        Return m_PointsSurchargeAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_PointsSurchargeAmount, Value, "PointsSurchargeAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' A whole number. No unit conversion happens in the getter or setter.
    ''' </summary>
    Public Property CubicCentimeters As Integer
      Get
        Return m_CubicCentimeters
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_CubicCentimeters, Value, "CubicCentimeters", True)
      End Set
    End Property

    Public Property MotorcycleLayupTypeId As Integer
      Get
        Return m_MotorcycleLayupTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_MotorcycleLayupTypeId, Value, "MotorcycleLayupTypeId", True)
      End Set
    End Property

    Public Property RestrictedVehicle As Boolean
      Get
        Return m_RestrictedVehicle
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_RestrictedVehicle, Value, "RestrictedVehicle", True)
      End Set
    End Property

    ''' <summary>
    ''' Held as a plain String. The setter does not parse or validate it as XML, so malformed text
    ''' is stored as given.
    ''' </summary>
    Public Property ExtendedPropertiesXml As String
      Get
        Return m_ExtendedPropertiesXml
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ExtendedPropertiesXml, Value, "ExtendedPropertiesXml", True)
      End Set
    End Property

    ''' <summary>
    ''' A bare Integer with no lookup or check applied when it is set.
    ''' </summary>
    Public Property StatisticalTerritory As Integer
      Get
        Return m_StatisticalTerritory
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_StatisticalTerritory, Value, "StatisticalTerritory", True)
      End Set
    End Property

    Public Property RegisteredStateId As Integer
      Get
        Return m_RegisteredStateId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_RegisteredStateId, Value, "RegisteredStateId", True)
      End Set
    End Property

    ''' <summary>
    ''' Free-form text, passed through without trimming or length checks.
    ''' </summary>
    Public Property TitleholderInfo As String
      Get
        Return m_TitleholderInfo
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_TitleholderInfo, Value, "TitleholderInfo", True)
      End Set
    End Property

    Public Property OperatorAgeTypeId As Integer
      Get
        Return m_OperatorAgeTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_OperatorAgeTypeId, Value, "OperatorAgeTypeId", True)
      End Set
    End Property

    Public Property PipWorkLossPersonId As Integer
      Get
        Return m_PipWorkLossPersonId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_PipWorkLossPersonId, Value, "PipWorkLossPersonId", True)
      End Set
    End Property

    ''' <summary>
    ''' A stored flag only. Setting it to True blocks no write to any other property in this class.
    ''' </summary>
    Public Property UnacceptableRisk As Boolean
      Get
        Return m_UnacceptableRisk
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_UnacceptableRisk, Value, "UnacceptableRisk", True)
      End Set
    End Property

    Public Property CompCollisionOnly As Boolean
      Get
        Return m_CompCollisionOnly
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_CompCollisionOnly, Value, "CompCollisionOnly", True)
      End Set
    End Property

    ''' <summary>
    ''' A whole-number percentage like AccidentPreventionDiscountPercentage and
    ''' RestraintDiscountPercentage, with no limit applied.
    ''' </summary>
    Public Property MultiPolicyDiscountPercentage As Integer
      Get
        Return m_MultiPolicyDiscountPercentage
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_MultiPolicyDiscountPercentage, Value, "MultiPolicyDiscountPercentage", True)
      End Set
    End Property

    ''' <summary>
    ''' A flag only; its setter reads and checks no other property when it changes.
    ''' </summary>
    Public Property OverrideVin() As Boolean
      Get
        Return m_OverrideVin
      End Get
      Set(value As Boolean)
        SetFieldValue(m_OverrideVin, value, "OverrideVin", True)
      End Set
    End Property

    Public Property MotorcycleRiderTrainingDiscount As Boolean
      Get
        Return m_MotorcycleRiderTrainingDiscount
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_MotorcycleRiderTrainingDiscount, Value, "MotorcycleRiderTrainingDiscount", True)
      End Set
    End Property

    ''' <summary>
    ''' LiabilityClassCode and PhysicalDamageClassCode are separate strings, and ClassCodeOverride
    ''' further down does not gate writes to either.
    ''' </summary>
    Public Property LiabilityClassCode() As String
      Get
        Return m_LiabilityClassCode
      End Get
      Set(value As String)
        SetFieldValue(m_LiabilityClassCode, value, "LiabilityClassCode", True)
      End Set
    End Property

    Public Property PhysicalDamageClassCode As String
      Get
        Return m_PhysicalDamageClassCode
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_PhysicalDamageClassCode, Value, "PhysicalDamageClassCode", True)
      End Set
    End Property

    Public Property TierTypeId As Integer
      Get
        Return m_TierTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_TierTypeId, Value, "TierTypeId", True)
      End Set
    End Property

    Public Property UsedInBusiness As Boolean
      Get
        Return m_UsedInBusiness
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_UsedInBusiness, Value, "UsedInBusiness", True)
      End Set
    End Property

    Public Property ExclusionsApply As Boolean
      Get
        Return m_ExclusionsApply
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_ExclusionsApply, Value, "ExclusionsApply", True)
      End Set
    End Property

    ''' <summary>
    ''' An Integer kept apart from DisplayNum; neither is assigned from the other here.
    ''' </summary>
    Public Property CompanyVehicleNum As Integer
      Get
        Return m_CompanyVehicleNum
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_CompanyVehicleNum, Value, "CompanyVehicleNum", True)
      End Set
    End Property

    ''' <summary>
    ''' AdditionalInterestExist and ScheduledItemsExist are stored flags, not computed by this
    ''' class, so callers must keep them current.
    ''' </summary>
    Public Property AdditionalInterestExist As Boolean
      Get
        Return m_AdditionalInterestExist
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_AdditionalInterestExist, Value, "AdditionalInterestExist", True)
      End Set
    End Property

    Public Property ScheduledItemsExist As Boolean
      Get
        Return m_ScheduledItemsExist
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_ScheduledItemsExist, Value, "ScheduledItemsExist", True)
      End Set
    End Property

    ''' <summary>
    ''' The amount, its description and IncreasedPersonalPropertyAmount are three independent
    ''' fields, and the increased amount is not derived from the base amount.
    ''' </summary>
    Public Property PersonalPropertyAmount As Decimal
      Get
        Return m_PersonalPropertyAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_PersonalPropertyAmount, Value, "PersonalPropertyAmount", True)
      End Set
    End Property

    Public Property PersonalPropertyDescription As String
      Get
        Return m_PersonalPropertyDescription
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_PersonalPropertyDescription, Value, "PersonalPropertyDescription", True)
      End Set
    End Property

    Public Property IncreasedPersonalPropertyAmount As Decimal
      Get
        Return m_IncreasedPersonalPropertyAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_IncreasedPersonalPropertyAmount, Value, "IncreasedPersonalPropertyAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' The accessories values follow the same pattern as personal property. HasAccessories is not
    ''' set automatically, so setting AccessoriesAmount to 500 leaves HasAccessories at whatever it
    ''' already held.
    ''' </summary>
    Public Property AccessoriesAmount As Decimal
      Get
        Return m_AccessoriesAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_AccessoriesAmount, Value, "AccessoriesAmount", True)
      End Set
    End Property

    Public Property AccessoriesDescription As String
      Get
        Return m_AccessoriesDescription
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_AccessoriesDescription, Value, "AccessoriesDescription", True)
      End Set
    End Property

    Public Property IncreasedAccessoriesAmount As Decimal
      Get
        Return m_IncreasedAccessoriesAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_IncreasedAccessoriesAmount, Value, "IncreasedAccessoriesAmount", True)
      End Set
    End Property

    Public Property HasAccessories As Boolean
      Get
        Return m_HasAccessories
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_HasAccessories, Value, "HasAccessories", True)
      End Set
    End Property

    ''' <summary>
    ''' AccidentAmount and AccidentDescription are independent, so an amount with an empty
    ''' description is accepted.
    ''' </summary>
    Public Property AccidentAmount As Decimal
      Get
        Return m_AccidentAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_AccidentAmount, Value, "AccidentAmount", True)
      End Set
    End Property

    Public Property AccidentDescription As String
      Get
        Return m_AccidentDescription
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_AccidentDescription, Value, "AccidentDescription", True)
      End Set
    End Property

    ''' <summary>
    ''' Stored alongside the ClassCode strings that follow, but none of their setters consults it.
    ''' </summary>
    Public Property ClassCodeOverride As Boolean
      Get
        Return m_ClassCodeOverride
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_ClassCodeOverride, Value, "ClassCodeOverride", True)
      End Set
    End Property

    ''' <summary>
    ''' A String, unlike the Integer Length property, so no numeric check applies to the ClassCode
    ''' length values.
    ''' </summary>
    Public Property ClassCodeClass2Length As String
      Get
        Return m_ClassCodeClass2Length
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ClassCodeClass2Length, Value, "ClassCodeClass2Length", True)
      End Set
    End Property

    Public Property ClassCodeClass2WatercraftType As String
      Get
        Return m_ClassCodeClass2WatercraftType
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ClassCodeClass2WatercraftType, Value, "ClassCodeClass2WatercraftType", True)
      End Set
    End Property

    ''' <summary>
    ''' The Class1 and Class2 strings mirror each other in name but share no fields, so each must be
    ''' written separately.
    ''' </summary>
    Public Property ClassCodeClass1Length As String
      Get
        Return m_ClassCodeClass1Length
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ClassCodeClass1Length, Value, "ClassCodeClass1Length", True)
      End Set
    End Property

    Public Property ClassCodeClass1WatercraftType As String
      Get
        Return m_ClassCodeClass1WatercraftType
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ClassCodeClass1WatercraftType, Value, "ClassCodeClass1WatercraftType", True)
      End Set
    End Property

    Public Property ClassCodeIce As String
      Get
        Return m_ClassCodeIce
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ClassCodeIce, Value, "ClassCodeIce", True)
      End Set
    End Property

    Public Property ClassCodeJetDrive As String
      Get
        Return m_ClassCodeJetDrive
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ClassCodeJetDrive, Value, "ClassCodeJetDrive", True)
      End Set
    End Property

    Public Property ClassCodeTowAndEr As String
      Get
        Return m_ClassCodeTowAndEr
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ClassCodeTowAndEr, Value, "ClassCodeTowAndEr", True)
      End Set
    End Property

    ''' <summary>
    ''' A stored Decimal, not computed from HullCostNew, HullAmountUsed or any other value here.
    ''' </summary>
    Public Property CostUsed As Decimal
      Get
        Return m_CostUsed
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_CostUsed, Value, "CostUsed", True)
      End Set
    End Property

    Public Property CoverageTypeId As Integer
      Get
        Return m_CoverageTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_CoverageTypeId, Value, "CoverageTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' The four ConsentToRate strings are separate from the LiabilityConsentToRate Boolean further
    ''' down, and nothing keeps them in step.
    ''' </summary>
    Public Property ConsentToRateEliminatedLiability As String
      Get
        Return m_ConsentToRateEliminatedLiability
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ConsentToRateEliminatedLiability, Value, "ConsentToRateEliminatedLiability", True)
      End Set
    End Property

    Public Property ConsentToRateEliminatedPhysicalDamage As String
      Get
        Return m_ConsentToRateEliminatedPhysicalDamage
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ConsentToRateEliminatedPhysicalDamage, Value, "ConsentToRateEliminatedPhysicalDamage", True)
      End Set
    End Property

    Public Property ConsentToRateInvolvedLiability As String
      Get
        Return m_ConsentToRateInvolvedLiability
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ConsentToRateInvolvedLiability, Value, "ConsentToRateInvolvedLiability", True)
      End Set
    End Property

    Public Property ConsentToRateInvolvedPhysicalDamage As String
      Get
        Return m_ConsentToRateInvolvedPhysicalDamage
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_ConsentToRateInvolvedPhysicalDamage, Value, "ConsentToRateInvolvedPhysicalDamage", True)
      End Set
    End Property

    Public Property ExperienceCreditId As Integer
      Get
        Return m_ExperienceCreditId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_ExperienceCreditId, Value, "ExperienceCreditId", True)
      End Set
    End Property

    Public Property FuelTankId As Integer
      Get
        Return m_FuelTankId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_FuelTankId, Value, "FuelTankId", True)
      End Set
    End Property

    ''' <summary>
    ''' A stored figure, not calculated from the Class2 values or from HullCostNew.
    ''' </summary>
    Public Property HullAmountUsed As Decimal
      Get
        Return m_HullAmountUsed
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_HullAmountUsed, Value, "HullAmountUsed", True)
      End Set
    End Property

    ''' <summary>
    ''' HullClass2InsuredValueOfBoat and HullClass2InsuredValue are two distinct Decimal fields
    ''' despite their similar names, and writing one leaves the other unchanged.
    ''' </summary>
    Public Property HullClass2InsuredValueOfBoat As Decimal
      Get
        Return m_HullClass2InsuredValueOfBoat
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_HullClass2InsuredValueOfBoat, Value, "HullClass2InsuredValueOfBoat", True)
      End Set
    End Property

    Public Property HullClass2InsuredValue As Decimal
      Get
        Return m_HullClass2InsuredValue
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_HullClass2InsuredValue, Value, "HullClass2InsuredValue", True)
      End Set
    End Property

    Public Property HullClass2ReplacementCostEstimate As Decimal
      Get
        Return m_HullClass2ReplacementCostEstimate
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_HullClass2ReplacementCostEstimate, Value, "HullClass2ReplacementCostEstimate", True)
      End Set
    End Property

    Public Property HullCostNew As Decimal
      Get
        Return m_HullCostNew
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_HullCostNew, Value, "HullCostNew", True)
      End Set
    End Property

    ''' <summary>
    ''' The Class1 and Class2 deductible ids are separate Integers, and nothing requires both to be
    ''' set.
    ''' </summary>
    Public Property HullDeductibleClass1Id As Integer
      Get
        Return m_HullDeductibleClass1Id
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullDeductibleClass1Id, Value, "HullDeductibleClass1Id", True)
      End Set
    End Property

    Public Property HullDeductibleClass2Id As Integer
      Get
        Return m_HullDeductibleClass2Id
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullDeductibleClass2Id, Value, "HullDeductibleClass2Id", True)
      End Set
    End Property

    Public Property HullDesignId As Integer
      Get
        Return m_HullDesignId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullDesignId, Value, "HullDesignId", True)
      End Set
    End Property

    ''' <summary>
    ''' HullLength holds text and HullLengthId an Integer id. They are not kept in sync, so a caller
    ''' that uses both must update both.
    ''' </summary>
    Public Property HullLength As String
      Get
        Return m_HullLength
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_HullLength, Value, "HullLength", True)
      End Set
    End Property

    Public Property HullLengthId As Integer
      Get
        Return m_HullLengthId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullLengthId, Value, "HullLengthId", True)
      End Set
    End Property

    Public Property HullManufacturer As String
      Get
        Return m_HullManufacturer
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_HullManufacturer, Value, "HullManufacturer", True)
      End Set
    End Property

    Public Property HullMaterialId As Integer
      Get
        Return m_HullMaterialId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullMaterialId, Value, "HullMaterialId", True)
      End Set
    End Property

    Public Property HullModel As String
      Get
        Return m_HullModel
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_HullModel, Value, "HullModel", True)
      End Set
    End Property

    ''' <summary>
    ''' A String, so leading zeros and letters are kept exactly as given.
    ''' </summary>
    Public Property HullSerialNumber As String
      Get
        Return m_HullSerialNumber
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_HullSerialNumber, Value, "HullSerialNumber", True)
      End Set
    End Property

    ''' <summary>
    ''' HullTypeId, HullTypeClass1Id and HullTypeClass2Id are three separate Integer fields that
    ''' never update one another.
    ''' </summary>
    Public Property HullTypeId As Integer
      Get
        Return m_HullTypeId
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullTypeId, Value, "HullTypeId", True)
      End Set
    End Property

    Public Property HullTypeClass1Id As Integer
      Get
        Return m_HullTypeClass1Id
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullTypeClass1Id, Value, "HullTypeClass1Id", True)
      End Set
    End Property

    Public Property HullTypeClass2Id As Integer
      Get
        Return m_HullTypeClass2Id
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullTypeClass2Id, Value, "HullTypeClass2Id", True)
      End Set
    End Property

    ''' <summary>
    ''' A bare Integer with no range check, so any value, including 0, is accepted.
    ''' </summary>
    Public Property HullYear As Integer
      Get
        Return m_HullYear
      End Get
      Set(ByVal Value As Integer)
        SetFieldValue(m_HullYear, Value, "HullYear", True)
      End Set
    End Property

    ''' <summary>
    ''' The two Irf prorated amounts are stored values; no proration is done here.
    ''' </summary>
    Public Property IrfProratedLiabilityAmount As Decimal
      Get
        Return m_IrfProratedLiabilityAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_IrfProratedLiabilityAmount, Value, "IrfProratedLiabilityAmount", True)
      End Set
    End Property

    Public Property IrfProratedPhysicalDamageAmount As Decimal
      Get
        Return m_IrfProratedPhysicalDamageAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_IrfProratedPhysicalDamageAmount, Value, "IrfProratedPhysicalDamageAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' LiabilityNormalPremium and LiabilityAmount are separate Decimals, and neither is derived
    ''' from the other.
    ''' </summary>
    Public Property LiabilityNormalPremium As Decimal
      Get
        Return m_LiabilityNormalPremium
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_LiabilityNormalPremium, Value, "LiabilityNormalPremium", True)
      End Set
    End Property

    Public Property LiabilityAmount As Decimal
      Get
        Return m_LiabilityAmount
      End Get
      Set(ByVal Value As Decimal)
        SetFieldValue(m_LiabilityAmount, Value, "LiabilityAmount", True)
      End Set
    End Property

    ''' <summary>
    ''' A Boolean that is independent of the ConsentToRate strings and is not derived from them.
    ''' </summary>
    Public Property LiabilityConsentToRate As Boolean
      Get
        Return m_LiabilityConsentToRate
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_LiabilityConsentToRate, Value, "LiabilityConsentToRate", True)
      End Set
    End Property

    Public Property LiabilityDescription As String
      Get
        Return m_LiabilityDescription
      End Get
      Set(ByVal Value As String)
        SetFieldValue(m_LiabilityDescription, Value, "LiabilityDescription", True)
      End Set
    End Property

    ''' <summary>
    ''' Stored through the same SetFieldValue path as the rest. Setting it does not alter
    ''' IrfProratedLiabilityAmount or any other Liability value.
    ''' </summary>
    Public Property LiabilityIndividualRiskFiling As Boolean
      Get
        Return m_LiabilityIndividualRiskFiling
      End Get
      Set(ByVal Value As Boolean)
        SetFieldValue(m_LiabilityIndividualRiskFiling, Value, "LiabilityIndividualRiskFiling", True)
      End Set
    End Property


#End Region

  End Class
End Namespace
