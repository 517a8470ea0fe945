' Keeps the Vehicle and VehicleDriverExclusion objects free of null text and unset date fields
' around serialization, and links a driver exclusion to its parent driver unit. The serialization
' callbacks run at fixed points: OnSerializing before the object is written, OnSerialized just
' after, and OnDeserialized once every member has been read back. For VehicleDriverExclusion,
' blank comments become Nothing before writing, so the member is left out of the stream. They are
' put back to String.Empty after writing and after reading. Vehicle's two callbacks replace each
' listed null string field with String.Empty and empty each listed date whose IsNothing is true.
' The exclusion reports its excluded driver number as its unit number, giving both the property
' name and the column name of that parent link.
#Region " Imports "

Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.ThirdParty
#End Region

Namespace Objects.Policy

Partial Public Class Vehicle
    Inherits InsPolicyDetailTableObject

#Region "Serialization/Deserialization Methods"

#Region "OnSerialized"

    ''' <summary>
    ''' Runs after the Vehicle has been written, so nothing done here changes the serialized output;
    ''' it only restores the object in memory. Each string field checked below that is Nothing at
    ''' this point becomes String.Empty, so callers reading properties after a write get an empty
    ''' string instead of Nothing. The field list matches the one in OnDeserializedMethod. A string
    ''' field added to the class but left off both lists is not normalised by either callback.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Each check is independent and their order does not matter. A field that already holds
        ' text, even only whitespace, is left untouched; only Nothing is replaced.
        If m_DamageRemarks Is Nothing Then m_DamageRemarks = String.Empty
        If m_ExternalId Is Nothing Then m_ExternalId = String.Empty
        If m_PassiveRestraintPercentage Is Nothing Then m_PassiveRestraintPercentage = String.Empty
        If m_AntiLockPercentage Is Nothing Then m_AntiLockPercentage = String.Empty
        If m_Vin Is Nothing Then m_Vin = String.Empty
        If m_AntiTheftPercentage Is Nothing Then m_AntiTheftPercentage = String.Empty
        If m_Make Is Nothing Then m_Make = String.Empty
        If m_MultiCarPercentage Is Nothing Then m_MultiCarPercentage = String.Empty
        If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
        If m_County Is Nothing Then m_County = String.Empty
        If m_Cylinders Is Nothing Then m_Cylinders = String.Empty
        If m_ClassCode Is Nothing Then m_ClassCode = String.Empty
        If m_BusinessUseDescription Is Nothing Then m_BusinessUseDescription = String.Empty
        If m_WarpId Is Nothing Then m_WarpId = String.Empty
        If m_License Is Nothing Then m_License = String.Empty
        If m_DayLightPercentage Is Nothing Then m_DayLightPercentage = String.Empty
        If m_ExcessRateReason Is Nothing Then m_ExcessRateReason = String.Empty
        If m_Class Is Nothing Then m_Class = String.Empty
        If m_SeatingCapacity Is Nothing Then m_SeatingCapacity = String.Empty
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
        If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
        If m_TitleholderInfo Is Nothing Then m_TitleholderInfo = String.Empty
        If m_LiabilityClassCode Is Nothing Then m_LiabilityClassCode = String.Empty
        If m_PhysicalDamageClassCode Is Nothing Then m_PhysicalDamageClassCode = String.Empty
        If m_PersonalPropertyDescription Is Nothing Then m_PersonalPropertyDescription = String.Empty
        If m_AccessoriesDescription Is Nothing Then m_AccessoriesDescription = String.Empty
        If m_AccidentDescription Is Nothing Then m_AccidentDescription = String.Empty
        If m_ClassCodeClass2Length Is Nothing Then m_ClassCodeClass2Length = String.Empty
        If m_ClassCodeClass2WatercraftType Is Nothing Then m_ClassCodeClass2WatercraftType = String.Empty
        If m_ClassCodeClass1Length Is Nothing Then m_ClassCodeClass1Length = String.Empty
        If m_ClassCodeClass1WatercraftType Is Nothing Then m_ClassCodeClass1WatercraftType = String.Empty
        If m_ClassCodeIce Is Nothing Then m_ClassCodeIce = String.Empty
        If m_ClassCodeJetDrive Is Nothing Then m_ClassCodeJetDrive = String.Empty
        If m_ClassCodeTowAndEr Is Nothing Then m_ClassCodeTowAndEr = String.Empty
        If m_ConsentToRateEliminatedLiability Is Nothing Then m_ConsentToRateEliminatedLiability = String.Empty
        If m_ConsentToRateEliminatedPhysicalDamage Is Nothing Then m_ConsentToRateEliminatedPhysicalDamage = String.Empty
        If m_ConsentToRateInvolvedLiability Is Nothing Then m_ConsentToRateInvolvedLiability = String.Empty
        If m_ConsentToRateInvolvedPhysicalDamage Is Nothing Then m_ConsentToRateInvolvedPhysicalDamage = String.Empty
        If m_HullLength Is Nothing Then m_HullLength = String.Empty
        If m_HullManufacturer Is Nothing Then m_HullManufacturer = String.Empty
        If m_HullModel Is Nothing Then m_HullModel = String.Empty
        If m_HullSerialNumber Is Nothing Then m_HullSerialNumber = String.Empty
        If m_LiabilityDescription Is Nothing Then m_LiabilityDescription = String.Empty
        If m_OtherFuelTankDescription Is Nothing Then m_OtherFuelTankDescription = String.Empty
        If m_OtherHullDescription Is Nothing Then m_OtherHullDescription = String.Empty
        If m_OtherHullDesignDescription Is Nothing Then m_OtherHullDesignDescription = String.Empty
        If m_OtherHullMaterialDescription Is Nothing Then m_OtherHullMaterialDescription = String.Empty
        If m_OtherMotorDescription Is Nothing Then m_OtherMotorDescription = String.Empty
        If m_OtherNavigation Is Nothing Then m_OtherNavigation = String.Empty
        If m_OtherPowerDescription Is Nothing Then m_OtherPowerDescription = String.Empty
        If m_PhysicalDamageDescription Is Nothing Then m_PhysicalDamageDescription = String.Empty
        If m_TrailerManufacturer Is Nothing Then m_TrailerManufacturer = String.Empty
        If m_TrailerModel Is Nothing Then m_TrailerModel = String.Empty
        If m_TrailerSerialNumber Is Nothing Then m_TrailerSerialNumber = String.Empty
        If m_LicensePlateNumber Is Nothing Then m_LicensePlateNumber = String.Empty
        If m_FurnishedName Is Nothing Then m_FurnishedName = String.Empty
        If m_IndividualRiskFilingDescription Is Nothing Then m_IndividualRiskFilingDescription = String.Empty
        If m_LiabilityCircularNumber Is Nothing Then m_LiabilityCircularNumber = String.Empty
        If m_Height Is Nothing Then m_Height = String.Empty
        If m_LpmpCircularIndicator Is Nothing Then m_LpmpCircularIndicator = String.Empty
        If m_CircularNumber Is Nothing Then m_CircularNumber = String.Empty
        If m_PerformanceInfo Is Nothing Then m_PerformanceInfo = String.Empty
        If m_StabilityInfo Is Nothing Then m_StabilityInfo = String.Empty
        If m_TonnageInfo Is Nothing Then m_TonnageInfo = String.Empty
        If m_PayloadCapacity Is Nothing Then m_PayloadCapacity = String.Empty
        If m_ISOBodyStyle Is Nothing Then m_ISOBodyStyle = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_ExternalVehicleBodyStyleDscr Is Nothing Then m_ExternalVehicleBodyStyleDscr = String.Empty
        If m_ExternalVehicleBodyTypeId Is Nothing Then m_ExternalVehicleBodyTypeId = String.Empty
        If m_ExternalUnitId Is Nothing Then m_ExternalUnitId = String.Empty
        If m_ExternalRateAttribute Is Nothing Then m_ExternalRateAttribute = String.Empty
        If m_LeasingCompany Is Nothing Then m_LeasingCompany = String.Empty
        If m_LossRiskPredictionScore Is Nothing Then m_LossRiskPredictionScore = String.Empty
        If m_TrimName Is Nothing Then m_TrimName = String.Empty
        ' The date fields are normalised through their own IsNothing and SetToEmpty members
        ' instead of by assignment, so the call acts on the field itself. A date that already
        ' holds a value is kept.
        If m_MotorcycleLayupBeginDate.IsNothing Then m_MotorcycleLayupBeginDate.SetToEmpty()
        If m_MotorcycleLayupEndDate.IsNothing Then m_MotorcycleLayupEndDate.SetToEmpty()
        If m_PurchasedDate.IsNothing Then m_PurchasedDate.SetToEmpty()
        If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        If m_OdometerDate.IsNothing Then m_OdometerDate.SetToEmpty()
        If m_PhotoInspectionDate.IsNothing Then m_PhotoInspectionDate.SetToEmpty()
        If m_LPMPSymbolDistribution_Date.IsNothing Then m_LPMPSymbolDistribution_Date.SetToEmpty()
        If m_FirstAddedDate.IsNothing Then m_FirstAddedDate.SetToEmpty()
        If m_BrandedTitleDate.IsNothing Then m_BrandedTitleDate.SetToEmpty()
    End Sub

#End Region

#Region "OnDeserialized"

    ''' <summary>
    ''' Runs once the serializer has filled every member it found in the stream. The serializer
    ''' creates the object without running its constructor or field initialisers, so any string
    ''' member missing from the stream arrives here as Nothing. This pass gives those fields
    ''' String.Empty, the same normalisation OnSerializedMethod applies after a write.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Example: a stream that omits the Vin member leaves m_Vin as Nothing after reading, and
        ' this check sets it to String.Empty. A stream carrying Vin as "ABC" keeps "ABC".
        If m_DamageRemarks Is Nothing Then m_DamageRemarks = String.Empty
        If m_ExternalId Is Nothing Then m_ExternalId = String.Empty
        If m_PassiveRestraintPercentage Is Nothing Then m_PassiveRestraintPercentage = String.Empty
        If m_AntiLockPercentage Is Nothing Then m_AntiLockPercentage = String.Empty
        If m_Vin Is Nothing Then m_Vin = String.Empty
        If m_AntiTheftPercentage Is Nothing Then m_AntiTheftPercentage = String.Empty
        If m_Make Is Nothing Then m_Make = String.Empty
        If m_MultiCarPercentage Is Nothing Then m_MultiCarPercentage = String.Empty
        If m_VehicleType Is Nothing Then m_VehicleType = String.Empty
        If m_County Is Nothing Then m_County = String.Empty
        If m_Cylinders Is Nothing Then m_Cylinders = String.Empty
        If m_ClassCode Is Nothing Then m_ClassCode = String.Empty
        If m_BusinessUseDescription Is Nothing Then m_BusinessUseDescription = String.Empty
        If m_WarpId Is Nothing Then m_WarpId = String.Empty
        If m_License Is Nothing Then m_License = String.Empty
        If m_DayLightPercentage Is Nothing Then m_DayLightPercentage = String.Empty
        If m_ExcessRateReason Is Nothing Then m_ExcessRateReason = String.Empty
        If m_Class Is Nothing Then m_Class = String.Empty
        If m_SeatingCapacity Is Nothing Then m_SeatingCapacity = String.Empty
        If m_Model Is Nothing Then m_Model = String.Empty
        If m_LinkNumber Is Nothing Then m_LinkNumber = String.Empty
        If m_ExtendedPropertiesXml Is Nothing Then m_ExtendedPropertiesXml = String.Empty
        If m_TitleholderInfo Is Nothing Then m_TitleholderInfo = String.Empty
        If m_LiabilityClassCode Is Nothing Then m_LiabilityClassCode = String.Empty
        If m_PhysicalDamageClassCode Is Nothing Then m_PhysicalDamageClassCode = String.Empty
        If m_PersonalPropertyDescription Is Nothing Then m_PersonalPropertyDescription = String.Empty
        If m_AccessoriesDescription Is Nothing Then m_AccessoriesDescription = String.Empty
        If m_AccidentDescription Is Nothing Then m_AccidentDescription = String.Empty
        If m_ClassCodeClass2Length Is Nothing Then m_ClassCodeClass2Length = String.Empty
        If m_ClassCodeClass2WatercraftType Is Nothing Then m_ClassCodeClass2WatercraftType = String.Empty
        If m_ClassCodeClass1Length Is Nothing Then m_ClassCodeClass1Length = String.Empty
        If m_ClassCodeClass1WatercraftType Is Nothing Then m_ClassCodeClass1WatercraftType = String.Empty
        If m_ClassCodeIce Is Nothing Then m_ClassCodeIce = String.Empty
        If m_ClassCodeJetDrive Is Nothing Then m_ClassCodeJetDrive = String.Empty
        If m_ClassCodeTowAndEr Is Nothing Then m_ClassCodeTowAndEr = String.Empty
        If m_ConsentToRateEliminatedLiability Is Nothing Then m_ConsentToRateEliminatedLiability = String.Empty
        If m_ConsentToRateEliminatedPhysicalDamage Is Nothing Then m_ConsentToRateEliminatedPhysicalDamage = String.Empty
        If m_ConsentToRateInvolvedLiability Is Nothing Then m_ConsentToRateInvolvedLiability = String.Empty
        If m_ConsentToRateInvolvedPhysicalDamage Is Nothing Then m_ConsentToRateInvolvedPhysicalDamage = String.Empty
        If m_HullLength Is Nothing Then m_HullLength = String.Empty
        If m_HullManufacturer Is Nothing Then m_HullManufacturer = String.Empty
        If m_HullModel Is Nothing Then m_HullModel = String.Empty
        If m_HullSerialNumber Is Nothing Then m_HullSerialNumber = String.Empty
        If m_LiabilityDescription Is Nothing Then m_LiabilityDescription = String.Empty
        If m_OtherFuelTankDescription Is Nothing Then m_OtherFuelTankDescription = String.Empty
        If m_OtherHullDescription Is Nothing Then m_OtherHullDescription = String.Empty
        If m_OtherHullDesignDescription Is Nothing Then m_OtherHullDesignDescription = String.Empty
        If m_OtherHullMaterialDescription Is Nothing Then m_OtherHullMaterialDescription = String.Empty
        If m_OtherMotorDescription Is Nothing Then m_OtherMotorDescription = String.Empty
        If m_OtherNavigation Is Nothing Then m_OtherNavigation = String.Empty
        If m_OtherPowerDescription Is Nothing Then m_OtherPowerDescription = String.Empty
        If m_PhysicalDamageDescription Is Nothing Then m_PhysicalDamageDescription = String.Empty
        If m_TrailerManufacturer Is Nothing Then m_TrailerManufacturer = String.Empty
        If m_TrailerModel Is Nothing Then m_TrailerModel = String.Empty
        If m_TrailerSerialNumber Is Nothing Then m_TrailerSerialNumber = String.Empty
        If m_LicensePlateNumber Is Nothing Then m_LicensePlateNumber = String.Empty
        If m_FurnishedName Is Nothing Then m_FurnishedName = String.Empty
        If m_IndividualRiskFilingDescription Is Nothing Then m_IndividualRiskFilingDescription = String.Empty
        If m_LiabilityCircularNumber Is Nothing Then m_LiabilityCircularNumber = String.Empty
        If m_Height Is Nothing Then m_Height = String.Empty
        If m_LpmpCircularIndicator Is Nothing Then m_LpmpCircularIndicator = String.Empty
        If m_CircularNumber Is Nothing Then m_CircularNumber = String.Empty
        If m_PerformanceInfo Is Nothing Then m_PerformanceInfo = String.Empty
        If m_StabilityInfo Is Nothing Then m_StabilityInfo = String.Empty
        If m_TonnageInfo Is Nothing Then m_TonnageInfo = String.Empty
        If m_PayloadCapacity Is Nothing Then m_PayloadCapacity = String.Empty
        If m_ISOBodyStyle Is Nothing Then m_ISOBodyStyle = String.Empty
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_ExternalVehicleBodyStyleDscr Is Nothing Then m_ExternalVehicleBodyStyleDscr = String.Empty
        If m_ExternalVehicleBodyTypeId Is Nothing Then m_ExternalVehicleBodyTypeId = String.Empty
        If m_ExternalUnitId Is Nothing Then m_ExternalUnitId = String.Empty
        If m_ExternalRateAttribute Is Nothing Then m_ExternalRateAttribute = String.Empty
        If m_LeasingCompany Is Nothing Then m_LeasingCompany = String.Empty
        If m_LossRiskPredictionScore Is Nothing Then m_LossRiskPredictionScore = String.Empty
        If m_TrimName Is Nothing Then m_TrimName = String.Empty
        ' Dates missing from the stream are emptied the same way as on the write side, so both
        ' callbacks leave the listed dates in the same state.
        If m_MotorcycleLayupBeginDate.IsNothing Then m_MotorcycleLayupBeginDate.SetToEmpty()
        If m_MotorcycleLayupEndDate.IsNothing Then m_MotorcycleLayupEndDate.SetToEmpty()
        If m_PurchasedDate.IsNothing Then m_PurchasedDate.SetToEmpty()
        If m_EffectiveDate.IsNothing Then m_EffectiveDate.SetToEmpty()
        If m_OdometerDate.IsNothing Then m_OdometerDate.SetToEmpty()
        If m_PhotoInspectionDate.IsNothing Then m_PhotoInspectionDate.SetToEmpty()
        If m_LPMPSymbolDistribution_Date.IsNothing Then m_LPMPSymbolDistribution_Date.SetToEmpty()
        If m_FirstAddedDate.IsNothing Then m_FirstAddedDate.SetToEmpty()
        If m_BrandedTitleDate.IsNothing Then m_BrandedTitleDate.SetToEmpty()
    End Sub

#End Region

#End Region

End Class

<Serializable()> _
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "VehicleDriverExclusion", "", New String() {"policy_id", "policyimage_num", "vehicle_num", "driver_num"})> _
Partial Public Class VehicleDriverExclusion
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

    ''' <summary>
    ''' Names the property that holds the parent unit number. The returned text matches the
    ''' DataMember name of m_ExcludedDriverNum and the name the UnitNum setter passes, so the parent
    ''' link resolves to the excluded driver.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "ExcludedDriverNum"
    End Function

    ''' <summary>
    ''' Column-level counterpart of ParentUnitNumPropertyName. driver_num is the DataField of
    ''' m_ExcludedDriverNum and also one of the four key columns listed in this class's DataTable
    ''' attribute.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "driver_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

#Region "Private Member Variables"

    ''' <summary>
    ''' Initialised to String.Empty for objects built with New. The callbacks below keep that
    ''' non-null default after a write and after reading. They are needed because, with
    ''' EmitDefaultValue False, a Nothing value is dropped from the stream.
    ''' </summary>
    <DataField("comments")> _
    <DataMember(Name:="Comments", EmitDefaultValue:=False)> _
    Protected m_Comments As String = String.Empty
    ''' <summary>
    ''' Exposed only through UnitNum. The contract and the parent lookups use the name
    ''' ExcludedDriverNum, while code uses UnitNum. May be Nothing until UnitNum is first read.
    ''' </summary>
    <DataField("driver_num")> _
    <DataMember(Name:="ExcludedDriverNum", EmitDefaultValue:=False)> _
    Protected m_ExcludedDriverNum As IdValue
    ''' <summary>
    ''' With EmitDefaultValue False, a zero is not written. Reading it back still yields 0, the
    ''' Integer default, so no callback is needed for this field.
    ''' </summary>
    <DataField("vehicle_num")> _
    <DataMember(Name:="VehicleNum", EmitDefaultValue:=False)> _
    Protected m_VehicleNum As Integer
    ''' <summary>
    ''' Same rule as m_VehicleNum: 0 is omitted from the stream and comes back as 0.
    ''' </summary>
    <DataField("packagepart_num")> _
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer

#End Region

#Region "Public Properties"

    Public Property Comments() As String
        Get
            Return m_Comments
        End Get
        Set(ByVal value As String)
            ' Setters go through the inherited SetFieldValue, passing the member's contract name
            ' instead of assigning the field directly. Whatever handling that helper applies to a
            ' change therefore also covers these properties.
            SetFieldValue(m_Comments, value, "Comments", True)
        End Set
    End Property
    Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            ' Lazily creates an IdValue, so UnitNum never returns Nothing, even on a deserialized
            ' object whose driver number was omitted. The first read therefore assigns the field
            ' as a side effect.
            If m_ExcludedDriverNum Is Nothing Then m_ExcludedDriverNum = New IdValue
            Return m_ExcludedDriverNum
        End Get
        Set(ByVal value As IdValue)
            ' Passes ExcludedDriverNum rather than UnitNum as the name, so it agrees with
            ' ParentUnitNumPropertyName and the DataMember name.
            SetFieldValue(m_ExcludedDriverNum, value, "ExcludedDriverNum", True)
        End Set
    End Property
    Public Property VehicleNum() As Integer
        Get
            Return m_VehicleNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_VehicleNum, value, "VehicleNum", True)
        End Set
    End Property
    ''' <summary>
    ''' Implements the interface member directly on the stored Integer. 0 is both the unset value
    ''' and what an omitted member reads back as.
    ''' </summary>
    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property

#End Region

#Region "Serialization/Deserialization Methods"

#Region "OnSerializing"

    ''' <summary>
    ''' Runs before writing. Empty or whitespace-only comments become Nothing, so, with
    ''' EmitDefaultValue False, the Comments member is left out of the output entirely.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Example: "   " and "" both become Nothing and are not written. " ok " is kept and
        ' written as it is.
        If String.IsNullOrWhiteSpace(m_Comments) Then m_Comments = Nothing
    End Sub

#End Region

#Region "OnSerialized"

    ''' <summary>
    ''' Runs after writing and replaces the Nothing set in OnSerializingMethod with String.Empty.
    ''' The original blank text is not restored: a comment of "   " becomes String.Empty once the
    ''' object has been serialized.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Comments Is Nothing Then m_Comments = String.Empty
    End Sub

#End Region

#Region "OnDeserialized"

    ''' <summary>
    ''' Runs after reading. A stream without Comments, which is what OnSerializingMethod produces
    ''' for blank text, leaves m_Comments as Nothing, because the String.Empty initialiser does not
    ''' run for a deserialized object. This step restores the empty default.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Comments Is Nothing Then m_Comments = String.Empty
    End Sub

#End Region

#End Region

End Class

End Namespace
