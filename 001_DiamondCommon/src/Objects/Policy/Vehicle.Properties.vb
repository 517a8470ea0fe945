' Holds the stored fields of a vehicle on a policy and exposes each one as a property over its own
' backing field. Getters return their field directly, except that six of the seven IdValue
' properties create an empty IdValue on first read and store it straight into the field. Setters
' hand the backing field, the new value and a name string to the inherited SetFieldValue, so any
' change handling lives in the base class; DamageRemarks does this only when the value differs.
' The interface members tie the row to coverage processing: the parent unit key is named
' "VehicleNum" and "vehicle_num", the same name UnitNum passes to SetFieldValue, and coverage code
' ids come from the Coverages collection through a shared helper.
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Common
Imports Diamond.Common.Objects.Interfaces
Imports Ralrolor.Diamond.Common.ServiceErrorCodes
Imports Ralrolor.RuleEngine.Common
Imports Newtonsoft.Json
Imports System.Xml.Serialization

Namespace Objects.Policy
Partial Public Class Vehicle
  Inherits InsPolicyDetailTableObject
  Implements IPDetObjWithModifiers
  Implements IPDetObjWithPackageUnitNum, IPDetObjWithCoverages,
                                 IPDetObjWithTerritoryNum, IObjWithLinkNumber, IPDetObjWithAddedDeletedImageNum
  Implements ICoverageDefaultPlanRiskWithCoverages

  ''' <summary>
  ''' Adds nothing beyond the base constructor; the IdValue numbers below are created on first read
  ''' rather than here.
  ''' </summary>
  Sub New()
    MyBase.New()
  End Sub

  ''' <summary>
  ''' Names the property that carries this row's parent unit key for coverage handling; "VehicleNum"
  ''' is the same string UnitNum hands to SetFieldValue, although the property itself is called
  ''' UnitNum.
  ''' </summary>
  Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithCoverages.ParentUnitNumPropertyName
    Return "VehicleNum"
  End Function

  ''' <summary>
  ''' Column-style counterpart of ParentUnitNumPropertyName for the same vehicle unit key.
  ''' </summary>
  Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithCoverages.ParentUnitNumFieldName
    Return "vehicle_num"
  End Function

  Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithCoverages.SetParentNums
    Throw New NotImplementedException
  End Sub

  ''' <summary>
  ''' Passes this vehicle's Coverages collection to the shared InsObjectBase helper and returns its
  ''' array as is; any filtering or ordering of the ids is done by that helper.
  ''' </summary>
  Public Function GetCoverageCodeIds() As Integer() Implements IPDetObjWithCoverages.GetCoverageCodeIds
    Return InsObjectBase.GenerateCoverageCodeIds(Me.Coverages)
  End Function

  ''' <summary>
  ''' Implements the coverage-default-plan flag, but the backing field and the name given to
  ''' SetFieldValue are CoverageDefaultPlanApplied, not Applied, so search for that name when
  ''' tracing where the value changes.
  ''' </summary>
  Public Property Applied As Boolean Implements Interfaces.ICoverageDefaultPlanRiskWithCoverages.Applied
    Get
      Return m_CoverageDefaultPlanApplied
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_CoverageDefaultPlanApplied, value, "CoverageDefaultPlanApplied", True)
    End Set
  End Property

  ''' <summary>
  ''' Backed by m_VehicleNum and reported to SetFieldValue as "VehicleNum". It is Overridable, so a
  ''' derived class may replace both accessors. By this getter's code a read never yields Nothing,
  ''' because an empty IdValue is created on first access.
  ''' </summary>
  Public Overridable Property UnitNum() As IdValue Implements IPDetObjWithModifiers.UnitNum
    Get
      ' The placeholder goes straight into the field and skips SetFieldValue, so a bare read does
      ' not pass through the setter path.
      If m_VehicleNum Is Nothing Then
        m_VehicleNum = New IdValue
      End If

      Return m_VehicleNum
    End Get
    Set(ByVal Value As IdValue)
      ' One of seven setters here that pass a fourth True argument to SetFieldValue: Applied,
      ' UnitNum, PrincipalDriverNum, PackagePartNum, PackageUnitNum, TerritoryNum and
      ' RatedPrincipalDriverNum. The others use the three-argument form.
      SetFieldValue(Of IdValue)(m_VehicleNum, Value, "VehicleNum", True)
    End Set
  End Property

  ''' <summary>
  ''' IgnoreParentAttribute also marks AntiTheftDiscountAmount, RestraintDiscountAmount and
  ''' AccidentConvictionAmount; its effect comes from whatever code reads the attribute, not from
  ''' this class.
  ''' </summary>
  <IgnoreParentAttribute()>
  Public Property PrincipalDriverNum() As IdValue
    Get
      ' Uses the same lazy creation as UnitNum. Two reads return the same IdValue instance because
      ' the first read stores it in the field.
      If m_PrincipalDriverNum Is Nothing Then
        m_PrincipalDriverNum = New IdValue
      End If
      Return m_PrincipalDriverNum
    End Get
    Set(ByVal Value As IdValue)
      SetFieldValue(Of IdValue)(m_PrincipalDriverNum, Value, "PrincipalDriverNum", True)
    End Set
  End Property


  ''' <summary>
  ''' A value type, so unlike PackageUnitNum it needs no lazy creation; both properties implement
  ''' IPDetObjWithPackageUnitNum.
  ''' </summary>
  Public Property PackagePartNum() As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
    Get
      Return m_PackagePartNum
    End Get
    Set(ByVal Value As Integer)
      SetFieldValue(Of Integer)(m_PackagePartNum, Value, "PackagePartNum", True)
    End Set
  End Property


  Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
    Get
      ' A caller that reads PackageUnitNum and changes the returned IdValue changes the stored
      ' instance itself, without going through the setter.
      If m_PackageUnitNum Is Nothing Then
        m_PackageUnitNum = New IdValue
      End If

      Return m_PackageUnitNum
    End Get
    Set(ByVal Value As IdValue)
      SetFieldValue(Of IdValue)(m_PackageUnitNum, Value, "PackageUnitNum", True)
    End Set
  End Property

  ''' <summary>
  ''' Kept in its own field apart from PrincipalDriverNum and RatedPrincipalDriverNum; setting any
  ''' one of the three leaves the others as they were.
  ''' </summary>
  Public Property PrincipalDriverId As Integer
    Get
      Return m_PrincipalDriverId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_PrincipalDriverId, value, "PrincipalDriverId")
    End Set
  End Property

  ''' <summary>
  ''' An Integer, so a share such as 12.5 cannot be held. The occasional-driver percentages are
  ''' Integer too, and nothing in this class checks that the shares add up to 100.
  ''' </summary>
  Public Property PrincipalDriverPercentage As Integer
    Get
      Return m_PrincipalDriverPercentage
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_PrincipalDriverPercentage, value, "PrincipalDriverPercentage")
    End Set
  End Property

  ''' <summary>
  ''' Set is declared before Get, which VB allows; the getter follows the same lazy IdValue pattern
  ''' as UnitNum, but the setter passes no fourth argument.
  ''' </summary>
  Public Property Occasional1Num As IdValue
    Set(value As IdValue)
      SetFieldValue(Of IdValue)(m_Occasional1Num, value, "Occasional1Num")
    End Set
    Get
      If m_Occasional1Num Is Nothing Then
        m_Occasional1Num = New IdValue
      End If

      Return m_Occasional1Num
    End Get
  End Property

  ''' <summary>
  ''' The first of three numbered occasional-driver slots. Each slot is an independent triple of
  ''' Num, DriverId and percentage, with no storage shared between slots.
  ''' </summary>
  Public Property OccasionalDriver1Id As Integer
    Get
      Return m_OccasionalDriver1Id
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_OccasionalDriver1Id, value, "OccasionalDriver1Id")
    End Set
  End Property

  ''' <summary>
  ''' The backing field is m_Occasional1DriverPercent, named differently from the slot 2 and 3
  ''' fields, while the name given to SetFieldValue matches the property.
  ''' </summary>
  Public Property Occasional1DriverPercentage As Integer
    Get
      Return m_Occasional1DriverPercent
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_Occasional1DriverPercent, value, "Occasional1DriverPercentage")
    End Set
  End Property

  Public Property Occasional2Num As IdValue
    Set(value As IdValue)
      SetFieldValue(Of IdValue)(m_Occasional2Num, value, "Occasional2Num")
    End Set
    Get
      ' Slot 2 repeats slot 1's lazy creation, so its Num is never Nothing on read even if slot 1
      ' or slot 3 is empty.
      If m_Occasional2Num Is Nothing Then
        m_Occasional2Num = New IdValue
      End If

      Return m_Occasional2Num
    End Get
  End Property

  Public Property OccasionalDriver2Id As Integer
    Get
      Return m_OccasionalDriver2Id
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_OccasionalDriver2Id, value, "OccasionalDriver2Id")
    End Set
  End Property

  Public Property Occasional2DriverPercentage As Integer
    Get
      Return m_Occasional2DriverPercentage
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_Occasional2DriverPercentage, value, "Occasional2DriverPercentage")
    End Set
  End Property

  Public Property Occasional3Num As IdValue
    Set(value As IdValue)
      SetFieldValue(Of IdValue)(m_Occasional3Num, value, "Occasional3Num")
    End Set
    Get
      ' Slot 3 behaves like slots 1 and 2; filling slots out of order, for example only slot 3, is
      ' not prevented here.
      If m_Occasional3Num Is Nothing Then
        m_Occasional3Num = New IdValue
      End If

      Return m_Occasional3Num
    End Get
  End Property

  Public Property OccasionalDriver3Id As Integer
    Get
      Return m_OccasionalDriver3Id
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_OccasionalDriver3Id, value, "OccasionalDriver3Id")
    End Set
  End Property

  Public Property Occasional3DriverPercentage As Integer
    Get
      Return m_Occasional3DriverPercentage
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_Occasional3DriverPercentage, value, "Occasional3DriverPercentage")
    End Set
  End Property

  Public Property ExtraHazardous As Boolean
    Get
      Return m_ExtraHazardous
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_ExtraHazardous, value, "ExtraHazardous")
    End Set
  End Property

  ''' <summary>
  ''' Amounts are Decimal so currency keeps exact cents. AccidentPreventionAmount,
  ''' AccidentPreventionDiscountAmount and AccidentPreventionPercentage each have their own field,
  ''' and none is worked out from another here.
  ''' </summary>
  Public Property AccidentPreventionAmount As Decimal
    Get
      Return m_AccidentPreventionAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AccidentPreventionAmount, value, "AccidentPreventionAmount")
    End Set
  End Property

  Public Property MccaCollectionFeeTypeId As Integer
    Get
      Return m_MccaCollectionFeeTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_MccaCollectionFeeTypeId, value, "MccaCollectionFeeTypeId")
    End Set
  End Property

  Public Property Registered As Boolean
    Get
      Return m_Registered
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_Registered, value, "Registered")
    End Set
  End Property

  'Title V-2 DmgTxt1 - String containing description of damage
  Public Property DamageRemarks() As String
    Get
      Return m_DamageRemarks
    End Get
    Set(ByVal value As String)
      ' VB string = treats Nothing and String.Empty as equal. Changing Nothing to "" or back
      ' therefore skips SetFieldValue and the field keeps its old form; any other difference, such
      ' as "dent" to "dents", is forwarded.
      If Not m_DamageRemarks = value Then
        SetFieldValue(Of String)(m_DamageRemarks, value, "DamageRemarks")
      End If
    End Set
  End Property

  ''' <summary>
  ''' An Integer, while AntiTheftPercentage is a String and AntiTheftDiscountAmount a Decimal. These
  ''' and the anti-theft flags and type id are separate fields, and none is derived from another in
  ''' this class.
  ''' </summary>
  Public Property AntiTheftDiscountPercentage As Integer
    Get
      Return m_AntiTheftDiscountPercentage
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_AntiTheftDiscountPercentage, value, "AntiTheftDiscountPercentage")
    End Set
  End Property

  Public Property CustomEquipmentAmount As Decimal
    Get
      Return m_CustomEquipmentAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_CustomEquipmentAmount, value, "CustomEquipmentAmount")
    End Set
  End Property

  ''' <summary>
  ''' A Decimal, so a fractional percentage such as 7.5 is kept, unlike the Integer percentage
  ''' properties.
  ''' </summary>
  Public Property MinorViolationsSurchargePercentage As Decimal
    Get
      Return m_MinorViolationsSurchargePercentage
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_MinorViolationsSurchargePercentage, value, "MinorViolationsSurchargePercentage")
    End Set
  End Property

  Public Property ComprehensiveCoverageOnly As Boolean
    Get
      Return m_ComprehensiveCoverageOnly
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_ComprehensiveCoverageOnly, value, "ComprehensiveCoverageOnly")
    End Set
  End Property

  Public Property AccidentPreventionDiscountAmount As Decimal
    Get
      Return m_AccidentPreventionDiscountAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AccidentPreventionDiscountAmount, value, "AccidentPreventionDiscountAmount")
    End Set
  End Property

  Public Property FireIsland As Boolean
    Get
      Return m_FireIsland
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_FireIsland, value, "FireIsland")
    End Set
  End Property

  ''' <summary>
  ''' Stored rather than computed; nothing in this class sums the discount, surcharge or fee amounts
  ''' into it.
  ''' </summary>
  Public Property PremiumWritten As Decimal
    Get
      Return m_PremiumWritten
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_PremiumWritten, value, "PremiumWritten")
    End Set
  End Property

  ''' <summary>
  ''' An Integer amount, unlike most amounts here, so it cannot hold fractional values such as
  ''' cents.
  ''' </summary>
  Public Property DayLightAmount As Integer
    Get
      Return m_DayLightAmount
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_DayLightAmount, value, "DayLightAmount")
    End Set
  End Property

  Public Property MultiPolicyDiscountAmount As Decimal
    Get
      Return m_MultiPolicyDiscountAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_MultiPolicyDiscountAmount, value, "MultiPolicyDiscountAmount")
    End Set
  End Property

  Public Property TrailerId As Integer
    Get
      Return m_TrailerId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_TrailerId, value, "TrailerId")
    End Set
  End Property

  ''' <summary>
  ''' Another unit-level key whose setter passes True to SetFieldValue, like UnitNum and
  ''' PackageUnitNum.
  ''' </summary>
  Public Property TerritoryNum() As Integer
    Get
      Return m_TerritoryNum
    End Get
    Set(ByVal Value As Integer)
      SetFieldValue(Of Integer)(m_TerritoryNum, Value, "TerritoryNum", True)
    End Set
  End Property

  Public Property GovernmentUse As Boolean
    Get
      Return m_GovernmentUse
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_GovernmentUse, value, "GovernmentUse")
    End Set
  End Property

  ''' <summary>
  ''' An InsDateTime returned exactly as stored, with no lazy creation. Nothing here checks it
  ''' against MotorcycleLayupEndDate or MotorcycleMonthsLaidUp.
  ''' </summary>
  Public Property MotorcycleLayupBeginDate As InsDateTime
    Get
      Return m_MotorcycleLayupBeginDate
    End Get
    Set(value As InsDateTime)
      SetFieldValue(Of InsDateTime)(m_MotorcycleLayupBeginDate, value, "MotorcycleLayupBeginDate")
    End Set
  End Property

  Public Property AccidentPreventionPercentage As Decimal
    Get
      Return m_AccidentPreventionPercentage
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AccidentPreventionPercentage, value, "AccidentPreventionPercentage")
    End Set
  End Property

  Public Property HomingDevice As Boolean
    Get
      Return m_HomingDevice
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_HomingDevice, value, "HomingDevice")
    End Set
  End Property

  ''' <summary>
  ''' Any Integer is accepted, including 0 or negative values; this setter checks no range.
  ''' </summary>
  Public Property Year As Integer
    Get
      Return m_Year
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_Year, value, "Year")
    End Set
  End Property

  Public Property CoveredPropertyAmount As Decimal
    Get
      Return m_CoveredPropertyAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_CoveredPropertyAmount, value, "CoveredPropertyAmount")
    End Set
  End Property

  Public Property AdditionalEquipment As Boolean
    Get
      Return m_AdditionalEquipment
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_AdditionalEquipment, value, "AdditionalEquipment")
    End Set
  End Property

  ''' <summary>
  ''' Title V-2 VIN, will add to V-1 for fun
  ''' </summary>
  ''' <summary>
  ''' ExternalId is stored apart from Vin; setting one never sets the other.
  ''' </summary>
  Public Property ExternalId As String
    Get
      Return m_ExternalId
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_ExternalId, value, "ExternalId")
    End Set
  End Property

  Public Property VehicleTypeId As Integer
    Get
      Return m_VehicleTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_VehicleTypeId, value, "VehicleTypeId")
    End Set
  End Property

  Public Property EngineTypeId As Integer
    Get
      Return m_EngineTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_EngineTypeId, value, "EngineTypeId")
    End Set
  End Property

  Public Property SizeTypeId As Integer
    Get
      Return m_SizeTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_SizeTypeId, value, "SizeTypeId")
    End Set
  End Property

  ''' <summary>
  ''' Held as a String, like AntiLockPercentage, AntiTheftPercentage, MultiCarPercentage and
  ''' DayLightPercentage. Callers must parse it themselves, and no format is enforced here.
  ''' </summary>
  Public Property PassiveRestraintPercentage As String
    Get
      Return m_PassiveRestraintPercentage
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_PassiveRestraintPercentage, value, "PassiveRestraintPercentage")
    End Set
  End Property

  Public Property EtchedGlass As Boolean
    Get
      Return m_EtchedGlass
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_EtchedGlass, value, "EtchedGlass")
    End Set
  End Property

  ''' <summary>
  ''' Carries the same IgnoreParentAttribute as PrincipalDriverNum, while the Integer
  ''' AntiTheftDiscountPercentage does not.
  ''' </summary>
  <IgnoreParentAttribute()>
  Public Property AntiTheftDiscountAmount As Decimal
    Get
      Return m_AntiTheftDiscountAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AntiTheftDiscountAmount, value, "AntiTheftDiscountAmount")
    End Set
  End Property

  Public Property AccidentFreeDiscountAmount As Decimal
    Get
      Return m_AccidentFreeDiscountAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AccidentFreeDiscountAmount, value, "AccidentFreeDiscountAmount")
    End Set
  End Property

  ''' <summary>
  ''' DriverTypeId and DriveTypeId differ by one letter and have separate fields, so check which one
  ''' a caller means.
  ''' </summary>
  Public Property DriverTypeId As Integer
    Get
      Return m_DriverTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_DriverTypeId, value, "DriverTypeId")
    End Set
  End Property

  Public Property DriveTypeId As Integer
    Get
      Return m_DriveTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_DriveTypeId, value, "DriveTypeId")
    End Set
  End Property

  Public Property MultiCarOverride As Boolean
    Get
      Return m_MultiCarOverride
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_MultiCarOverride, value, "MultiCarOverride")
    End Set
  End Property

  Public Property AntiLockPercentage As String
    Get
      Return m_AntiLockPercentage
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_AntiLockPercentage, value, "AntiLockPercentage")
    End Set
  End Property

  ''' <summary>
  ''' VehicleUsageTypeId and VehicleUseTypeId are two distinct fields with near-identical names;
  ''' setting one does not touch the other.
  ''' </summary>
  Public Property VehicleUsageTypeId As Integer
    Get
      Return m_VehicleUsageTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_VehicleUsageTypeId, value, "VehicleUsageTypeId")
    End Set
  End Property

  ''' <summary>
  ''' The name is used as it stands; the setter keeps whatever Integer it is given.
  ''' </summary>
  Public Property CCTypeId As Integer
    Get
      Return m_CCTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_CCTypeId, value, "CCTypeId")
    End Set
  End Property

  Public Property ManuallyAssigned As Boolean
    Get
      Return m_ManuallyAssigned
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_ManuallyAssigned, value, "ManuallyAssigned")
    End Set
  End Property

  Public Property DmvFee As Boolean
    Get
      Return m_DmvFee
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_DmvFee, value, "DmvFee")
    End Set
  End Property

  Public Property MotorHomeRented As Boolean
    Get
      Return m_MotorHomeRented
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_MotorHomeRented, value, "MotorHomeRented")
    End Set
  End Property

  Public Property GrossVehicleWeight As Integer
    Get
      Return m_GrossVehicleWeight
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_GrossVehicleWeight, value, "GrossVehicleWeight")
    End Set
  End Property

  Public Property AntiLockBrakesDiscountPercentage As Integer
    Get
      Return m_AntiLockBrakesDiscountPercentage
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_AntiLockBrakesDiscountPercentage, value, "AntiLockBrakesDiscountPercentage")
    End Set
  End Property

  Public Property Weeks As Integer
    Get
      Return m_Weeks
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_Weeks, value, "Weeks")
    End Set
  End Property

  Public Property BusinessUse As Boolean
    Get
      Return m_BusinessUse
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_BusinessUse, value, "BusinessUse")
    End Set
  End Property

  ''' <summary>
  ''' Set independently of ExternalId and WarpId, with no format or length check in this setter.
  ''' </summary>
  Public Property Vin As String
    Get
      Return m_Vin
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_Vin, value, "Vin")
    End Set
  End Property

  Public Property ExtraAuto As Boolean
    Get
      Return m_ExtraAuto
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_ExtraAuto, value, "ExtraAuto")
    End Set
  End Property


  Public Property SuspendCoverage As Boolean
    Get
      Return m_SuspendCoverage
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_SuspendCoverage, value, "SuspendCoverage")
    End Set
  End Property

  Public Property AntiTheftPercentage As String
    Get
      Return m_AntiTheftPercentage
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_AntiTheftPercentage, value, "AntiTheftPercentage")
    End Set
  End Property

  Public Property VehicleUseTypeId As Integer
    Get
      Return m_VehicleUseTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_VehicleUseTypeId, value, "VehicleUseTypeId")
    End Set
  End Property

  Public Property Make As String
    Get
      Return m_Make
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_Make, value, "Make")
    End Set
  End Property

  Public Property StatedAmount As Decimal
    Get
      Return m_StatedAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_StatedAmount, value, "StatedAmount")
    End Set
  End Property

  ''' <summary>
  ''' The backing field is spelled m_VehiclevalueId; VB identifiers ignore case, so this is the same
  ''' name whatever the casing.
  ''' </summary>
  Public Property VehicleValueId As Integer
    Get
      Return m_VehiclevalueId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_VehiclevalueId, value, "VehicleValueId")
    End Set
  End Property

  ''' <summary>
  ''' XmlIgnore makes XmlSerializer leave this property out, so after an XML round trip it is left
  ''' at its default value.
  ''' </summary>
  <XmlIgnore()> _
  Public Property ExcessRate As Decimal
    Get
      Return m_ExcessRate
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_ExcessRate, value, "ExcessRate")
    End Set
  End Property

  Public Property DayRunLightId As Integer
    Get
      Return m_DayRunLightId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_DayRunLightId, value, "DayRunLightId")
    End Set
  End Property

  Public Property LicenseStateId As Integer
    Get
      Return m_LicenseStateId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_LicenseStateId, value, "LicenseStateId")
    End Set
  End Property

  ''' <summary>
  ''' A String percentage, while MultiCarAmount is an Integer and MultiCarOverride a Boolean; each
  ''' is stored on its own.
  ''' </summary>
  Public Property MultiCarPercentage As String
    Get
      Return m_MultiCarPercentage
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_MultiCarPercentage, value, "MultiCarPercentage")
    End Set
  End Property

  Public Property Points As Integer
    Get
      Return m_Points
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_Points, value, "Points")
    End Set
  End Property

  'possible enum needed here, will leave as string for legacy reasons
  ''' <summary>
  ''' VehicleType is a free string kept apart from the integer VehicleTypeId; neither is derived
  ''' from the other.
  ''' </summary>
  Public Property VehicleType As String
    Get
      Return m_VehicleType
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_VehicleType, value, "VehicleType")
    End Set
  End Property

  Public Property AccidentFreeDiscountPercentage As Integer
    Get
      Return m_AccidentFreeDiscountPercentage
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_AccidentFreeDiscountPercentage, value, "AccidentFreeDiscountPercentage")
    End Set
  End Property

  Public Property NonOwnedExtended As Boolean
    Get
      Return m_NonOwnedExtended
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_NonOwnedExtended, value, "NonOwnedExtended")
    End Set
  End Property

  Public Property County As String
    Get
      Return m_County
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_County, value, "County")
    End Set
  End Property

  ''' <summary>
  ''' Like the begin date, returned as stored. A begin date later than the end date is not rejected
  ''' here.
  ''' </summary>
  Public Property MotorcycleLayupEndDate As InsDateTime
    Get
      Return m_MotorcycleLayupEndDate
    End Get
    Set(value As InsDateTime)
      SetFieldValue(Of InsDateTime)(m_MotorcycleLayupEndDate, value, "MotorcycleLayupEndDate")
    End Set
  End Property

  Public Property CarPool As Boolean
    Get
      Return m_CarPool
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_CarPool, value, "CarPool")
    End Set
  End Property

  Public Property IncreasedSymbol As Integer
    Get
      Return m_IncreasedSymbol
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_IncreasedSymbol, value, "IncreasedSymbol")
    End Set
  End Property

  Public Property RestraintDiscount As Boolean
    Get
      Return m_RestraintDiscount
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_RestraintDiscount, value, "RestraintDiscount")
    End Set
  End Property

  ''' <summary>
  ''' Kept as a String exactly as entered, so a numeric comparison needs the caller to parse it.
  ''' </summary>
  Public Property Cylinders As String
    Get
      Return m_Cylinders
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_Cylinders, value, "Cylinders")
    End Set
  End Property

  Public Property PriorInsuranceDiscount As Boolean
    Get
      Return m_PriorInsuranceDiscount
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_PriorInsuranceDiscount, value, "PriorInsuranceDiscount")
    End Set
  End Property

  Public Property AntiTheftDiscount As Boolean
    Get
      Return m_AntiTheftDiscount
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_AntiTheftDiscount, value, "AntiTheftDiscount")
    End Set
  End Property

  Public Property ClassCode As String
    Get
      Return m_ClassCode
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_ClassCode, value, "ClassCode")
    End Set
  End Property

  ''' <summary>
  ''' Days and Weeks are stored independently; nothing converts one into the other.
  ''' </summary>
  Public Property Days As Integer
    Get
      Return m_Days
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_Days, value, "Days")
    End Set
  End Property

  Public Property PhysicalDamageGroupId As Integer
    Get
      Return m_PhysicalDamageGroupId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_PhysicalDamageGroupId, value, "PhysicalDamageGroupId")
    End Set
  End Property

  Public Property AntiLockAmount As Integer
    Get
      Return m_AntiLockAmount
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_AntiLockAmount, value, "AntiLockAmount")
    End Set
  End Property

  ''' <summary>
  ''' One of the four properties with IgnoreParentAttribute; its sibling RestraintDiscount, a
  ''' Boolean, has no attribute.
  ''' </summary>
  <IgnoreParentAttribute()>
  Public Property RestraintDiscountAmount As Decimal
    Get
      Return m_RestraintDiscountAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_RestraintDiscountAmount, value, "RestraintDiscountAmount")
    End Set
  End Property

  Public Property BusinessUseDescription As String
    Get
      Return m_BusinessUseDescription
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_BusinessUseDescription, value, "BusinessUseDescription")
    End Set
  End Property

  Public Property ManualYouthOperator As Boolean
    Get
      Return m_ManualYouthOperator
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_ManualYouthOperator, value, "ManualYouthOperator")
    End Set
  End Property

  ''' <summary>
  ''' A Decimal percentage paired with InexperiencedOperatorAmount; the amount is not computed from
  ''' it here.
  ''' </summary>
  Public Property InexperiencedOperatorPercentage As Decimal
    Get
      Return m_InexperiencedOperatorPercentage
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_InexperiencedOperatorPercentage, value, "InexperiencedOperatorPercentage")
    End Set
  End Property

  Public Property CostNew As Decimal
    Get
      Return m_CostNew
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_CostNew, value, "CostNew")
    End Set
  End Property

  Public Property InexperiencedOperatorAmount As Decimal
    Get
      Return m_InexperiencedOperatorAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_InexperiencedOperatorAmount, value, "InexperiencedOperatorAmount")
    End Set
  End Property

  <IgnoreParentAttribute()>
  Public Property AccidentConvictionAmount As Decimal
    Get
      Return m_AccidentConvictionAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AccidentConvictionAmount, value, "AccidentConvictionAmount")
    End Set
  End Property

  ''' <summary>
  ''' A separate field from SuspendCoverage; setting either leaves the other unchanged.
  ''' </summary>
  Public Property Suspend As Boolean
    Get
      Return m_Suspend
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_Suspend, value, "Suspend")
    End Set
  End Property

  Public Property MultiCarAmount As Integer
    Get
      Return m_MultiCarAmount
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_MultiCarAmount, value, "MultiCarAmount")
    End Set
  End Property


  ''' <summary>
  ''' WorkLossAmount and WorkLossPercentage are independent fields; this setter does not recalculate
  ''' the percentage.
  ''' </summary>
  Public Property WorkLossAmount As Decimal
    Get
      Return m_WorkLossAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_WorkLossAmount, value, "WorkLossAmount")
    End Set
  End Property

  Public Property PriorMonthsWithCompany As Integer
    Get
      Return m_PriorMonthsWithCompany
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_PriorMonthsWithCompany, value, "PriorMonthsWithCompany")
    End Set
  End Property

  ''' <summary>
  ''' This is the RV unique vehicle ID, completely different than the existing Diamond ID
  ''' </summary>  
  ''' <summary>
  ''' Starts as String.Empty, so an unset id reads as empty, never Nothing.
  ''' </summary>
  Public Property WarpId As String
    Get
      Return m_WarpId
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_WarpId, value, "WarpId")
    End Set
  End Property

  Public Property RestraintTypeId As Integer
    Get
      Return m_RestraintTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_RestraintTypeId, value, "RestraintTypeId")
    End Set
  End Property

  ''' <summary>
  ''' Only stored; nothing in this class reads it when ClassCode changes.
  ''' </summary>
  Public Property ManuallyEnteredClass As Boolean
    Get
      Return m_ManuallyEnteredClass
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_ManuallyEnteredClass, value, "ManuallyEnteredClass")
    End Set
  End Property


  ''' <summary>
  ''' An InsDateTime returned as stored, with no lazy creation like the IdValue numbers get.
  ''' </summary>
  Public Property PurchasedDate As InsDateTime
    Get
      Return m_PurchasedDate
    End Get
    Set(value As InsDateTime)
      SetFieldValue(Of InsDateTime)(m_PurchasedDate, value, "PurchasedDate")
    End Set
  End Property


  Public Property OdometerReading As Integer
    Get
      Return m_OdometerReading
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_OdometerReading, value, "OdometerReading")
    End Set
  End Property


  Public Property AntiTheftTypeId As Integer
    Get
      Return m_AntiTheftTypeId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_AntiTheftTypeId, value, "AntiTheftTypeId")
    End Set
  End Property

  ''' <summary>
  ''' Title V-2 Dtrdtl_prvnumber
  ''' </summary>

  Public Property RatedPrincipalDriverNum() As IdValue
    Get
      ' Unlike the other IdValue getters, no placeholder is created here; the field is returned as
      ' it stands.
      Return m_RatedPrincipalDriverNum
    End Get
    Set(ByVal Value As IdValue)
      ' Its setter passes True like PrincipalDriverNum, but it stores to its own field, so the
      ' principal driver number and the rated one can differ.
      SetFieldValue(Of IdValue)(m_RatedPrincipalDriverNum, Value, "RatedPrincipalDriverNum", True)
    End Set
  End Property

  Public Property AccidentConvictionPercentage As Decimal
    Get
      Return m_AccidentConvictionPercentage
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AccidentConvictionPercentage, value, "AccidentConvictionPercentage")
    End Set
  End Property


  ''' <summary>
  ''' A separate Boolean from AntiTheftDiscount; the names differ in more than case, so VB keeps
  ''' them apart.
  ''' </summary>
  Public Property AntitheftDisc As Boolean
    Get
      Return m_AntitheftDisc
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_AntitheftDisc, value, "AntitheftDisc")
    End Set
  End Property

  Public Property AntiLockBrakesDiscountAmount As Decimal
    Get
      Return m_AntiLockBrakesDiscountAmount
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_AntiLockBrakesDiscountAmount, value, "AntiLockBrakesDiscountAmount")
    End Set
  End Property

  ''' <summary>
  ''' An Integer, while RatedPrincipalDriverNum is an IdValue, so the two rated driver numbers
  ''' cannot be copied into each other directly.
  ''' </summary>
  Public Property RatedOccasionalDriverNum As Integer
    Get
      Return m_RatedOccasionalDriverNum
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_RatedOccasionalDriverNum, value, "RatedOccasionalDriverNum")
    End Set
  End Property

  Public Property WorkLossPercentage As Decimal
    Get
      Return m_WorkLossPercentage
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_WorkLossPercentage, value, "WorkLossPercentage")
    End Set
  End Property

  Public Property License As String
    Get
      Return m_License
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_License, value, "License")
    End Set
  End Property

  ''' <summary>
  ''' Title V-2 Day Light
  ''' </summary>
  ''' <remarks>Not sure if we need this</remarks>
  ''' <summary>
  ''' This string percentage sits beside the Integer DayLightAmount and DayRunLightId; none is
  ''' computed from another here.
  ''' </summary>
  Public Property DayLightPercentage As String
    Get
      Return m_DayLightPercentage
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_DayLightPercentage, value, "DayLightPercentage")
    End Set
  End Property


  ''' <summary>
  ''' Stored like PhysicalDamageGroupId as a plain Integer id; no lookup or validation happens in
  ''' this setter.
  ''' </summary>
  Public Property LiabilitySurchargeGroupId As Integer
    Get
      Return m_LiabilitySurchargeGroupId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_LiabilitySurchargeGroupId, value, "LiabilitySurchargeGroupId")
    End Set
  End Property


  Public Property NonOwnedNamed As Boolean
    Get
      Return m_NonOwnedNamed
    End Get
    Set(value As Boolean)
      SetFieldValue(Of Boolean)(m_NonOwnedNamed, value, "NonOwnedNamed")
    End Set
  End Property

  Public Property MotorcycleMonthsLaidUp As Integer
    Get
      Return m_MotorcycleMonthsLaidUp
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_MotorcycleMonthsLaidUp, value, "MotorcycleMonthsLaidUp")
    End Set
  End Property


  Public Property HorsepowerId As Integer
    Get
      Return m_HorsepowerId
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_HorsepowerId, value, "HorsepowerId")
    End Set
  End Property


  ''' <summary>
  ''' A Decimal fee held apart from PremiumWritten; neither is updated when the other changes.
  ''' </summary>
  Public Property CompanySurchargeFee As Decimal
    Get
      Return m_CompanySurchargeFee
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_CompanySurchargeFee, value, "CompanySurchargeFee")
    End Set
  End Property


  Public Property DaysLapsed As Integer
    Get
      Return m_DaysLapsed
    End Get
    Set(value As Integer)
      SetFieldValue(Of Integer)(m_DaysLapsed, value, "DaysLapsed")
    End Set
  End Property

  ''' <summary>
  ''' Title V-2 Diamond.Common.Enums.ReasonID used by the SPs to label the ExcessRateRea value
  ''' </summary>
  ''' <summary>
  ''' An empty string is the starting value, so an unset reason reads as String.Empty, never
  ''' Nothing.
  ''' </summary>
  Public Property ExcessRateReason As String
    Get
      Return m_ExcessRateReason
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_ExcessRateReason, value, "ExcessRateReason")
    End Set
  End Property
End Class
End Namespace
