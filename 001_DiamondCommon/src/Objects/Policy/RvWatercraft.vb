Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums

Namespace Objects.Policy

    ''' <summary>
    ''' Maps one row of the RVWatercraft table, keyed by policy_id, policyimage_num, location_num
    ''' and rvwatercraft_num, to a data contract. Scalar columns sit in fields tagged with both
    ''' DataField and DataMember and are written through SetFieldValue. Child lists and the
    ''' other-owner Name are created on first read and exposed through Children. The three
    ''' serialization hooks keep every String field non-null in memory while leaving blank ones out
    ''' of the serialized form. The KnownType list lets DataContractSerializer accept the listed
    ''' child types wherever they appear in the graph.
    ''' </summary>
    <Serializable()> _
    <KnownType(GetType([Operator]))> _
    <KnownType(GetType(AdditionalInterest))> _
    <KnownType(GetType(Coverage))> _
    <KnownType(GetType(RvWatercraftTrailer))> _
    <KnownType(GetType(RvWatercraftMotor))> _
    <KnownType(GetType(RvWatercraftEquipment))> _
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
    <DataTable("Connection_Company", "RVWatercraft", "", New String() {"policy_id", "policyimage_num", "location_num", "rvwatercraft_num"})> _
    Public Class RvWatercraft
        Inherits InsPolicyDetailTableObject
        Implements Interfaces.IPDetObjWithUnitNum
        Implements Interfaces.IPDetObjWithPackageUnitNum
        Implements Interfaces.IPDetObjWithAddedDeletedImageNum
        Implements Interfaces.IObjWithLinkNumber

#Region "Member Variables"

        ''' <summary>
        ''' Key column rvwatercraft_num, exposed as UnitNum. ParentUnitNumFieldName and
        ''' ParentUnitNumPropertyName return this column name and this DataMember name as literals,
        ''' so renaming either attribute means changing the matching function too. While the field
        ''' is Nothing it is left out of the output, and the UnitNum getter creates a new one on the
        ''' next read.
        ''' </summary>
        <DataField("rvwatercraft_num")> _
        <DataMember(Name:="RvWatercraftNum", EmitDefaultValue:=False)> _
        Protected m_RvWatercraftNum As IdValue

        ''' <summary>
        ''' Key column location_num. Unlike the fields around it, this one is Private, so derived
        ''' classes reach it only through LocationNum, whose getter replaces Nothing with a new
        ''' IdValue.
        ''' </summary>
        <DataField("location_num")> _
        <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
        Private m_LocationNum As IdValue

        ''' <summary>
        ''' Backing store for DisplayNum. The field and member names carry the RvWatercraft prefix
        ''' while the property name does not, and the setter reports the prefixed name. With
        ''' EmitDefaultValue False a value of 0 is not written, and a reader gets 0 back because
        ''' that is the Integer default.
        ''' </summary>
        <DataField("rvwatercraft_display_num")> _
        <DataMember(Name:="RvWatercraftDisplayNum", EmitDefaultValue:=False)> _
        Protected m_RvWatercraftDisplayNum As Integer

        ''' <summary>
        ''' The packagepart_num column also appears among the extra columns of both LinkTable
        ''' attributes, on AdditionalInterests and on Coverages, so the link rows carry this value
        ''' alongside their key columns.
        ''' </summary>
        <DataField("packagepart_num")> _
        <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
        Protected m_PackagePartNum As Integer

        ''' <summary>
        ''' Like every IdValue field here, it starts as Nothing, and the PackageUnitNum getter
        ''' creates an instance on first read. Nothing is therefore seen only inside this class or
        ''' in serialized output, where it is omitted.
        ''' </summary>
        <DataField("package_unit_num")> _
        <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
        Protected m_PackageUnitNum As IdValue

        ''' <summary>
        ''' The type and category ids here and below are plain Integers with no range check in this
        ''' class. Their default is 0, and a value of 0 is omitted when serializing.
        ''' </summary>
        <DataField("rvwatercrafttype_id")> _
        <DataMember(Name:="RvWatercraftTypeId", EmitDefaultValue:=False)> _
        Protected m_RvWatercraftTypeId As Integer

        ''' <summary>
        ''' Year is kept as text while MotorYear is an Integer, so an unknown year is an empty
        ''' string here but 0 for the motor. Like every String field, it starts as String.Empty, and
        ''' the serialization hooks keep it non-null in memory.
        ''' </summary>
        <DataField("year")> _
        <DataMember(Name:="Year", EmitDefaultValue:=False)> _
        Protected m_Year As String = String.Empty

        ''' <summary>
        ''' Manufacturer, Model and SerialNumber describe this row's own item. The motor has its own
        ''' manufacturer, model and serial columns further down, and no code in this class copies
        ''' values between the two groups.
        ''' </summary>
        <DataField("manufacturer")> _
        <DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> _
        Protected m_Manufacturer As String = String.Empty

        <DataField("model")> _
        <DataMember(Name:="Model", EmitDefaultValue:=False)> _
        Protected m_Model As String = String.Empty

        <DataField("serial_number")> _
        <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> _
        Protected m_SerialNumber As String = String.Empty

        ''' <summary>
        ''' Length and RatedSpeed are whole numbers, so a fractional value cannot be stored without
        ''' changing both the field type and the matching column.
        ''' </summary>
        <DataField("length")> _
        <DataMember(Name:="Length", EmitDefaultValue:=False)> _
        Protected m_Length As Integer

        <DataField("ratedspeed")> _
        <DataMember(Name:="RatedSpeed", EmitDefaultValue:=False)> _
        Protected m_RatedSpeed As Integer

        ''' <summary>
        ''' Decimal amounts from here on are omitted on write when they equal 0D. A reader therefore
        ''' cannot tell a zero amount from one that was never set, since both read back as 0D.
        ''' </summary>
        <DataField("cost_new")> _
        <DataMember(Name:="CostNew", EmitDefaultValue:=False)> _
        Protected m_CostNew As Decimal

        <DataField("cost_currentvalue")> _
        <DataMember(Name:="CostCurrentValue", EmitDefaultValue:=False)> _
        Protected m_CostCurrentValue As Decimal

        <DataField("watersnavigated")> _
        <DataMember(Name:="WatersNavigated", EmitDefaultValue:=False)> _
        Protected m_WatersNavigated As String = String.Empty

        ''' <summary>
        ''' The DataMember name Calculation differs from the column name calc. Serialized payloads
        ''' use the former, while the table mapping uses the latter.
        ''' </summary>
        <DataField("calc")> _
        <DataMember(Name:="Calculation", EmitDefaultValue:=False)> _
        Protected m_Calculation As String = String.Empty

        ''' <summary>
        ''' Premium is stored alongside the separate annual, guaranteed-rate-period, liability,
        ''' normal and physical damage premiums further down. This class keeps all of them
        ''' independent and computes none of them from the others.
        ''' </summary>
        <DataField("premium")> _
        <DataMember(Name:="Premium", EmitDefaultValue:=False)> _
        Protected m_Premium As Decimal

        <DataField("dscr")> _
        <DataMember(Name:="Description", EmitDefaultValue:=False)> _
        Protected m_Description As String = String.Empty

        ''' <summary>
        ''' OwnerOtherThanInsured, OtherOwnerName and the OtherOwnerNotInsured Name are three
        ''' separate stores. Setting the flag neither fills nor clears either name.
        ''' </summary>
        <DataField("otherowner")> _
        <DataMember(Name:="OwnerOtherThanInsured", EmitDefaultValue:=False)> _
        Protected m_OwnerOtherThanInsured As Boolean

        <DataField("otherownername")> _
        <DataMember(Name:="OtherOwnerName", EmitDefaultValue:=False)> _
        Protected m_OtherOwnerName As String = String.Empty

        ''' <summary>
        ''' Booleans are written only when True, because False is the default that EmitDefaultValue
        ''' False suppresses. A missing member reads back as False.
        ''' </summary>
        <DataField("um")> _
        <DataMember(Name:="UninsuredMotorist", EmitDefaultValue:=False)> _
        Protected m_UninsuredMotorist As Boolean

        <DataField("uim")> _
        <DataMember(Name:="UnderinsuredMotorist", EmitDefaultValue:=False)> _
        Protected m_UnderinsuredMotorist As Boolean

        <DataField("horsepower_cc")> _
        <DataMember(Name:="HorsepowerCC", EmitDefaultValue:=False)> _
        Protected m_HorsepowerCC As Integer

        <DataField("liability")> _
        <DataMember(Name:="Liability", EmitDefaultValue:=False)> _
        Protected m_Liability As Boolean

        ''' <summary>
        ''' The field and its property are both named for Property, a Visual Basic reserved word, so
        ''' the property declaration has to escape it in brackets.
        ''' </summary>
        <DataField("property")> _
        <DataMember(Name:="Property", EmitDefaultValue:=False)> _
        Protected m_Property As Boolean

        ''' <summary>
        ''' Consent-to-rate group: a type id, an explanation, a premium, and two text columns with
        ''' the ctr_ prefix. Nothing in this class checks that these are filled together.
        ''' </summary>
        <DataField("consenttoratetype_id")> _
        <DataMember(Name:="ConsentToRateTypeId", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateTypeId As Integer

        <DataField("consenttorate_explanation")> _
        <DataMember(Name:="ConsentToRateExplanation", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateExplanation As String = String.Empty

        <DataField("consenttorate_premium")> _
        <DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)> _
        Protected m_ConsentToRatePremium As Decimal

        <DataField("ctr_cov_eliminated")> _
        <DataMember(Name:="ConsentToRateCoverageEliminated", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateCoverageEliminated As String = String.Empty

        <DataField("ctr_cov_involved")> _
        <DataMember(Name:="ConsentToRateCoverageInvolved", EmitDefaultValue:=False)> _
        Protected m_ConsentToRateCoverageInvolved As String = String.Empty

        ''' <summary>
        ''' Individual risk filing group. The irf_prorata column is exposed as IRFProrataAmount, so
        ''' its column name and member name differ.
        ''' </summary>
        <DataField("individual_risk_filing_explanation")> _
        <DataMember(Name:="IndividualRiskFilingExplanation", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingExplanation As String = String.Empty

        <DataField("individual_risk_filing_premium")> _
        <DataMember(Name:="IndividualRiskFilingPremium", EmitDefaultValue:=False)> _
        Protected m_IndividualRiskFilingPremium As Decimal

        <DataField("irf_prorata")> _
        <DataMember(Name:="IRFProrataAmount", EmitDefaultValue:=False)> _
        Protected m_IRFProrataAmount As Decimal

        ''' <summary>
        ''' These motor columns live on this row itself and are separate from the RvWatercraftMotors
        ''' collection. Nothing here keeps the single-motor columns and the collection in step.
        ''' </summary>
        <DataField("motortype_id")> _
        <DataMember(Name:="MotorTypeId", EmitDefaultValue:=False)> _
        Protected m_MotorTypeId As Integer

        <DataField("motor_year")> _
        <DataMember(Name:="MotorYear", EmitDefaultValue:=False)> _
        Protected m_MotorYear As Integer

        <DataField("motor_manufacturer")> _
        <DataMember(Name:="MotorManufacturer", EmitDefaultValue:=False)> _
        Protected m_MotorManufacturer As String = String.Empty

        <DataField("motor_model")> _
        <DataMember(Name:="MotorModel", EmitDefaultValue:=False)> _
        Protected m_MotorModel As String = String.Empty

        <DataField("motor_serial_number")> _
        <DataMember(Name:="MotorSerialNumber", EmitDefaultValue:=False)> _
        Protected m_MotorSerialNumber As String = String.Empty

        ''' <summary>
        ''' Backs LinkNumber, which fulfils IObjWithLinkNumber. An empty or whitespace-only value is
        ''' set to Nothing and left out when serializing, then comes back as an empty string.
        ''' </summary>
        <DataField("linknumber")> _
        <DataMember(Name:="LinkNumber", EmitDefaultValue:=False)> _
        Protected m_LinkNumber As String = String.Empty

        <DataField("excluded_rvwatercraft")> _
        <DataMember(Name:="ExcludedRvWatercraft", EmitDefaultValue:=False)> _
        Protected m_ExcludedRvWatercraft As Boolean

        ''' <summary>
        ''' Physical damage amount is a Decimal, independent of the PremiumPhysicalDamage column
        ''' below; no code here derives one from the other.
        ''' </summary>
        <DataField("physical_damage_amount")> _
        <DataMember(Name:="PhysicalDamageAmount", EmitDefaultValue:=False)> _
        Protected m_PhysicalDamageAmount As Decimal

        <DataField("premium_annual")> _
        <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
        Protected m_PremiumAnnual As Decimal

        <DataField("premium_guaranteed_rate_period")> _
        <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
        Protected m_PremiumGuaranteedRatePeriod As Decimal

        <DataField("premium_liability")> _
        <DataMember(Name:="PremiumLiability", EmitDefaultValue:=False)> _
        Protected m_PremiumLiability As Decimal

        <DataField("premium_normal")> _
        <DataMember(Name:="PremiumNormal", EmitDefaultValue:=False)> _
        Protected m_PremiumNormal As Decimal

        <DataField("premium_physical_damage")> _
        <DataMember(Name:="PremiumPhysicalDamage", EmitDefaultValue:=False)> _
        Protected m_PremiumPhysicalDamage As Decimal

        <DataField("rvdeductibletype_id")> _
        <DataMember(Name:="RvDeductibleTypeId", EmitDefaultValue:=False)> _
        Protected m_RvDeductibleTypeId As Integer

        ''' <summary>
        ''' Both point totals are Integers. The second one's DataMember name,
        ''' RvSafeDriverPointTotal, differs from its column name, rvpointtotal_sdip.
        ''' </summary>
        <DataField("rvpointtotal")> _
        <DataMember(Name:="RvPointTotal", EmitDefaultValue:=False)> _
        Protected m_RvPointTotal As Integer

        <DataField("rvpointtotal_sdip")> _
        <DataMember(Name:="RvSafeDriverPointTotal", EmitDefaultValue:=False)> _
        Protected m_RvSafeDriverPointTotal As Integer

        ''' <summary>
        ''' StorageLocation is free text, one of the String fields the serialization hooks cover.
        ''' </summary>
        <DataField("storage_location")> _
        <DataMember(Name:="StorageLocation", EmitDefaultValue:=False)> _
        Protected m_StorageLocation As String = String.Empty

        <DataField("warning_lights_credit")> _
        <DataMember(Name:="WarningLightsCredit", EmitDefaultValue:=False)> _
        Protected m_WarningLightsCredit As Boolean

        <DataField("watercrafthullmaterialtype_id")> _
        <DataMember(Name:="WatercraftHullMaterialTypeId", EmitDefaultValue:=False)> _
        Protected m_WatercraftHullMaterialTypeId As Integer

        <DataField("watercraftusetype_id")> _
        <DataMember(Name:="WatercraftUseTypeId", EmitDefaultValue:=False)> _
        Protected m_WatercraftUseTypeId As Integer

        ''' <summary>
        ''' NumberOfLossesId is an id column stored as an Integer, not a count held in this class; 0
        ''' is omitted on write.
        ''' </summary>
        <DataField("numberoflosses_id")> _
        <DataMember(Name:="NumberOfLossesId", EmitDefaultValue:=False)> _
        Protected m_NumberOfLossesId As Integer

        <DataField("coursetype_id")> _
        <DataMember(Name:="CourseTypeId", EmitDefaultValue:=False)> _
        Protected m_CourseTypeId As Integer

        ''' <summary>
        ''' AddedImageNum and DeletedImageNum back the IPDetObjWithAddedDeletedImageNum members.
        ''' Both are plain Integers, and 0 is omitted from serialized output.
        ''' </summary>
        <DataField("added_policyimage_num")> _
        <DataMember(Name:="AddedImageNum", EmitDefaultValue:=False)> _
        Protected m_AddedImageNum As Integer

        <DataField("deleted_policyimage_num")> _
        <DataMember(Name:="DeletedImageNum", EmitDefaultValue:=False)> _
        Protected m_DeletedImageNum As Integer

        ' Virtual Fields
        <DataMember(Name:="Name", EmitDefaultValue:=False)> _
        Protected m_OtherOwnerNotInsured As Name

#End Region

        ''' <summary>
        ''' Per-instance cache of the child registry built by Children. It has no DataMember and is
        ''' NonSerialized, so after any round trip it is Nothing, and Children rebuilds it on first
        ''' access.
        ''' </summary>
        <NonSerialized()> _
            Private m_Children As Children(Of RvWatercraft)
            ''' <summary>
            ''' AddedOperators and RemovedOperators are serialized like the other lists. They carry
            ''' no LinkTable attribute, and neither is among the entries Children registers.
            ''' </summary>
            <DataMember(Name:="AddedOperators", EmitDefaultValue:=False)>
            Protected m_AddedOperators As InsCollection(Of [Operator])
            ''' <summary>
            ''' The child lists carry DataMember but no DataField, so they are not columns of this
            ''' table. A list field that is Nothing is omitted on write and recreated empty by its
            ''' getter on the next read.
            ''' </summary>
            <DataMember(Name:="AdditionalInterests", EmitDefaultValue:=False)>
            Protected m_AdditionalInterests As InsCollection(Of AdditionalInterest)
            <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
            Protected m_Coverages As InsCollection(Of Coverage)
            <DataMember(Name:="Operators", EmitDefaultValue:=False)>
            Protected m_Operators As InsCollection(Of [Operator])
            <DataMember(Name:="RemovedOperators", EmitDefaultValue:=False)>
            Protected m_RemovedOperators As InsCollection(Of [Operator])
            <DataMember(Name:="RvWatercraftEquipment", EmitDefaultValue:=False)>
            Protected m_RvWatercraftEquipment As InsCollection(Of RvWatercraftEquipment)
            <DataMember(Name:="RvWatercraftMotors", EmitDefaultValue:=False)>
            Protected m_RvWatercraftMotors As InsCollection(Of RvWatercraftMotor)
            <DataMember(Name:="RvWatercraftTrailers", EmitDefaultValue:=False)>
            Protected m_RvWatercraftTrailers As InsCollection(Of RvWatercraftTrailer)

#Region "Public Methods"

        ''' <summary>
        ''' Adds no state of its own. After construction every String field holds String.Empty
        ''' through its initializer, while the IdValue, Name and list fields stay Nothing until
        ''' first read. Deserialization through DataContractSerializer runs neither this constructor
        ''' nor the initializers.
        ''' </summary>
        Public Sub New()
            MyBase.New()

        End Sub


        ''' <summary>
        ''' Returns the DataMember name of m_RvWatercraftNum, through which this type exposes its
        ''' unit number to IPDetObjWithUnitNum callers. The string must match that attribute
        ''' exactly.
        ''' </summary>
        Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
            Return "RvWatercraftNum"
        End Function

        ''' <summary>
        ''' Returns the column from the DataField attribute on m_RvWatercraftNum. This literal and
        ''' that attribute must change together.
        ''' </summary>
        Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
            Return "rvwatercraft_num"
        End Function

        ' ParentData[] Implementations
        Public Sub SetParentNums(ByVal parentDatas As ParentData()) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
        End Sub

#End Region

#Region "Public Properties"

        ''' <summary>
        ''' Never returns Nothing: a missing number is replaced with a new IdValue, and that
        ''' instance is kept. Later reads return the same object, so changes made through it persist
        ''' on this unit.
        ''' </summary>
        Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
            Get
                If m_RvWatercraftNum Is Nothing Then
                    m_RvWatercraftNum = New IdValue()
                End If
                Return m_RvWatercraftNum
            End Get
            Set(ByVal value As IdValue)
                ' The name passed is the member name RvWatercraftNum rather than UnitNum, matching
                ' ParentUnitNumPropertyName. Every scalar setter in this class passes True as the
                ' last argument, while the list and Name setters pass False.
                SetFieldValue(m_RvWatercraftNum, value, "RvWatercraftNum", True)
            End Set
        End Property

        Public Property LocationNum() As IdValue
            Get
                If m_LocationNum Is Nothing Then
                    m_LocationNum = New IdValue()
                End If
                Return m_LocationNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_LocationNum, value, "LocationNum", True)
            End Set
        End Property

        Public Property DisplayNum() As Integer _
        Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
            Get
                Return m_RvWatercraftDisplayNum
            End Get
            Set(ByVal value As Integer)
                ' Reports the field's member name, RvWatercraftDisplayNum, rather than the
                ' property name DisplayNum.
                SetFieldValue(m_RvWatercraftDisplayNum, value, "RvWatercraftDisplayNum", True)
            End Set
        End Property

        Public Property PackagePartNum() As Integer _
        Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
            Get
                Return m_PackagePartNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
            End Set
        End Property

        Public Property PackageUnitNum() As IdValue _
        Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
            Get
                If m_PackageUnitNum Is Nothing Then
                    m_PackageUnitNum = New IdValue()
                End If
                Return m_PackageUnitNum
            End Get
            Set(ByVal value As IdValue)
                SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
            End Set
        End Property

        Public Property RvWatercraftTypeId() As Integer
            Get
                Return m_RvWatercraftTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RvWatercraftTypeId, value, "RvWatercraftTypeId", True)
            End Set
        End Property

        Public Property Year() As String
            Get
                Return m_Year
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Year, value, "Year", True)
            End Set
        End Property

        Public Property Manufacturer() As String
            Get
                Return m_Manufacturer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Manufacturer, value, "Manufacturer", True)
            End Set
        End Property

        Public Property Model() As String
            Get
                Return m_Model
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Model, value, "Model", True)
            End Set
        End Property

        Public Property SerialNumber() As String
            Get
                Return m_SerialNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_SerialNumber, value, "SerialNumber", True)
            End Set
        End Property

        Public Property Length() As Integer
            Get
                Return m_Length
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_Length, value, "Length", True)
            End Set
        End Property

        Public Property RatedSpeed() As Integer
            Get
                Return m_RatedSpeed
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RatedSpeed, value, "RatedSpeed", True)
            End Set
        End Property

        Public Property CostNew() As Decimal
            Get
                Return m_CostNew
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CostNew, value, "CostNew", True)
            End Set
        End Property

        Public Property CostCurrentValue() As Decimal
            Get
                Return m_CostCurrentValue
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_CostCurrentValue, value, "CostCurrentValue", True)
            End Set
        End Property

        Public Property WatersNavigated() As String
            Get
                Return m_WatersNavigated
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_WatersNavigated, value, "WatersNavigated", True)
            End Set
        End Property

        Public Property Calculation() As String
            Get
                Return m_Calculation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Calculation, value, "Calculation", True)
            End Set
        End Property

        Public Property Premium() As Decimal
            Get
                Return m_Premium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_Premium, value, "Premium", True)
            End Set
        End Property

        Public Property Description() As String
            Get
                Return m_Description
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_Description, value, "Description", True)
            End Set
        End Property

        Public Property OwnerOtherThanInsured() As Boolean
            Get
                Return m_OwnerOtherThanInsured
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_OwnerOtherThanInsured, value, "OwnerOtherThanInsured", True)
            End Set
        End Property

        Public Property OtherOwnerName() As String
            Get
                Return m_OtherOwnerName
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_OtherOwnerName, value, "OtherOwnerName", True)
            End Set
        End Property

        Public Property UninsuredMotorist() As Boolean
            Get
                Return m_UninsuredMotorist
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UninsuredMotorist, value, "UninsuredMotorist", True)
            End Set
        End Property

        Public Property UnderinsuredMotorist() As Boolean
            Get
                Return m_UnderinsuredMotorist
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_UnderinsuredMotorist, value, "UnderinsuredMotorist", True)
            End Set
        End Property

        Public Property HorsepowerCC() As Integer
            Get
                Return m_HorsepowerCC
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_HorsepowerCC, value, "HorsepowerCC", True)
            End Set
        End Property

        Public Property Liability() As Boolean
            Get
                Return m_Liability
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Liability, value, "Liability", True)
            End Set
        End Property

        ''' <summary>
        ''' The brackets are required because Property is a reserved word. After a dot, member
        ''' access needs no brackets, so callers can write x.Property.
        ''' </summary>
        Public Property [Property]() As Boolean
            Get
                Return m_Property
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_Property, value, "Property", True)
            End Set
        End Property

        Public Property ConsentToRateTypeId() As Integer
            Get
                Return m_ConsentToRateTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_ConsentToRateTypeId, value, "ConsentToRateTypeId", True)
            End Set
        End Property

        Public Property ConsentToRateExplanation() As String
            Get
                Return m_ConsentToRateExplanation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ConsentToRateExplanation, value, "ConsentToRateExplanation", True)
            End Set
        End Property

        Public Property ConsentToRatePremium() As Decimal
            Get
                Return m_ConsentToRatePremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_ConsentToRatePremium, value, "ConsentToRatePremium", True)
            End Set
        End Property

        Public Property ConsentToRateCoverageEliminated() As String
            Get
                Return m_ConsentToRateCoverageEliminated
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ConsentToRateCoverageEliminated, value, "ConsentToRateCoverageEliminated", True)
            End Set
        End Property

        Public Property ConsentToRateCoverageInvolved() As String
            Get
                Return m_ConsentToRateCoverageInvolved
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_ConsentToRateCoverageInvolved, value, "ConsentToRateCoverageInvolved", True)
            End Set
        End Property

        Public Property IndividualRiskFilingExplanation() As String
            Get
                Return m_IndividualRiskFilingExplanation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_IndividualRiskFilingExplanation, value, "IndividualRiskFilingExplanation", True)
            End Set
        End Property

        Public Property IndividualRiskFilingPremium() As Decimal
            Get
                Return m_IndividualRiskFilingPremium
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IndividualRiskFilingPremium, value, "IndividualRiskFilingPremium", True)
            End Set
        End Property

        Public Property IRFProrataAmount() As Decimal
            Get
                Return m_IRFProrataAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_IRFProrataAmount, value, "IRFProrataAmount", True)
            End Set
        End Property

        Public Property MotorTypeId() As Integer
            Get
                Return m_MotorTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MotorTypeId, value, "MotorTypeId", True)
            End Set
        End Property

        Public Property MotorYear() As Integer
            Get
                Return m_MotorYear
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_MotorYear, value, "MotorYear", True)
            End Set
        End Property

        Public Property MotorManufacturer() As String
            Get
                Return m_MotorManufacturer
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MotorManufacturer, value, "MotorManufacturer", True)
            End Set
        End Property

        Public Property MotorModel() As String
            Get
                Return m_MotorModel
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MotorModel, value, "MotorModel", True)
            End Set
        End Property

        Public Property MotorSerialNumber() As String
            Get
                Return m_MotorSerialNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_MotorSerialNumber, value, "MotorSerialNumber", True)
            End Set
        End Property

        ''' <summary>
        ''' Implements IObjWithLinkNumber.LinkNumber directly, so interface callers and direct
        ''' callers read and write the same field.
        ''' </summary>
        Public Property LinkNumber() As String Implements Interfaces.IObjWithLinkNumber.LinkNumber
            Get
                Return m_LinkNumber
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_LinkNumber, value, "LinkNumber", True)
            End Set
        End Property

        Public Property ExcludedRvWatercraft() As Boolean
            Get
                Return m_ExcludedRvWatercraft
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_ExcludedRvWatercraft, value, "ExcludedRvWatercraft", True)
            End Set
        End Property

        Public Property PhysicalDamageAmount() As Decimal
            Get
                Return m_PhysicalDamageAmount
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PhysicalDamageAmount, value, "PhysicalDamageAmount", True)
            End Set
        End Property

        Public Property PremiumAnnual() As Decimal
            Get
                Return m_PremiumAnnual
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumAnnual, value, "PremiumAnnual", True)
            End Set
        End Property

        Public Property PremiumGuaranteedRatePeriod() As Decimal
            Get
                Return m_PremiumGuaranteedRatePeriod
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
            End Set
        End Property

        Public Property PremiumLiability() As Decimal
            Get
                Return m_PremiumLiability
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumLiability, value, "PremiumLiability", True)
            End Set
        End Property

        Public Property PremiumNormal() As Decimal
            Get
                Return m_PremiumNormal
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumNormal, value, "PremiumNormal", True)
            End Set
        End Property

        Public Property PremiumPhysicalDamage() As Decimal
            Get
                Return m_PremiumPhysicalDamage
            End Get
            Set(ByVal value As Decimal)
                SetFieldValue(m_PremiumPhysicalDamage, value, "PremiumPhysicalDamage", True)
            End Set
        End Property

        Public Property RvDeductibleTypeId() As Integer
            Get
                Return m_RvDeductibleTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RvDeductibleTypeId, value, "RvDeductibleTypeId", True)
            End Set
        End Property

        Public Property RvPointTotal() As Integer
            Get
                Return m_RvPointTotal
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RvPointTotal, value, "RvPointTotal", True)
            End Set
        End Property

        Public Property RvSafeDriverPointTotal() As Integer
            Get
                Return m_RvSafeDriverPointTotal
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_RvSafeDriverPointTotal, value, "RvSafeDriverPointTotal", True)
            End Set
        End Property

        Public Property StorageLocation() As String
            Get
                Return m_StorageLocation
            End Get
            Set(ByVal value As String)
                SetFieldValue(m_StorageLocation, value, "StorageLocation", True)
            End Set
        End Property

        Public Property WarningLightsCredit() As Boolean
            Get
                Return m_WarningLightsCredit
            End Get
            Set(ByVal value As Boolean)
                SetFieldValue(m_WarningLightsCredit, value, "WarningLightsCredit", True)
            End Set
        End Property

        Public Property WatercraftHullMaterialTypeId() As Integer
            Get
                Return m_WatercraftHullMaterialTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_WatercraftHullMaterialTypeId, value, "WatercraftHullMaterialTypeId", True)
            End Set
        End Property

        Public Property WatercraftUseTypeId() As Integer
            Get
                Return m_WatercraftUseTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_WatercraftUseTypeId, value, "WatercraftUseTypeId", True)
            End Set
        End Property

        Public Property NumberOfLossesId() As Integer
            Get
                Return m_NumberOfLossesId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_NumberOfLossesId, value, "NumberOfLossesId", True)
            End Set
        End Property

        Public Property CourseTypeId() As Integer
            Get
                Return m_CourseTypeId
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_CourseTypeId, value, "CourseTypeId", True)
            End Set
        End Property


        ''' <summary>
        ''' Implements the IPDetObjWithAddedDeletedImageNum pair together with DeletedImageNum
        ''' below. For both, 0 is the value that stays out of serialized form.
        ''' </summary>
        Public Property AddedImageNum() As Integer _
        Implements Interfaces.IPDetObjWithAddedDeletedImageNum.AddedImageNum
            Get
                Return m_AddedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_AddedImageNum, value, "AddedImageNum", True)
            End Set
        End Property

        Public Property DeletedImageNum() As Integer _
        Implements Interfaces.IPDetObjWithAddedDeletedImageNum.DeletedImageNum
            Get
                Return m_DeletedImageNum
            End Get
            Set(ByVal value As Integer)
                SetFieldValue(m_DeletedImageNum, value, "DeletedImageNum", True)
            End Set
        End Property

        ''' <summary>
        ''' Lazy getter pattern shared by every list property: a missing list becomes a new, empty
        ''' InsCollection that is stored in the field. Items added to the returned list therefore
        ''' stay on this object.
        ''' </summary>
        Public Property AddedOperators() As InsCollection(Of [Operator])
            Get
                If m_AddedOperators Is Nothing Then
                    m_AddedOperators = New InsCollection(Of [Operator])()
                End If
                Return m_AddedOperators
            End Get
            Set(ByVal value As InsCollection(Of [Operator]))
                ' A typed call to SetFieldValue(Of InsCollection(Of [Operator])) with False as the
                ' last argument, the same as for every reference-type child in this class.
                SetFieldValue(Of InsCollection(Of [Operator]))(m_AddedOperators, value, "AddedOperators", False)
            End Set
        End Property

        Public Property RemovedOperators() As InsCollection(Of [Operator])
            Get
                If m_RemovedOperators Is Nothing Then
                    m_RemovedOperators = New InsCollection(Of [Operator])()
                End If
                Return m_RemovedOperators
            End Get
            Set(ByVal value As InsCollection(Of [Operator]))
                SetFieldValue(Of InsCollection(Of [Operator]))(m_RemovedOperators, value, "RemovedOperators", False)
            End Set
        End Property


        ''' <summary>
        ''' Name sub-object held under the DataMember name Name and under the Children key
        ''' OtherOwnerNotInsured. It has no DataField, so it does not map to a column of this table.
        ''' </summary>
        Public Property OtherOwnerNotInsured() As Name
            Get
                If m_OtherOwnerNotInsured Is Nothing Then
                    m_OtherOwnerNotInsured = New Name()
                    ' The fresh Name is reset at once, so a placeholder created only by a read
                    ' starts in the reset state. The lazily created lists receive no such call.
                    m_OtherOwnerNotInsured.ResetIsChanged()
                End If
                Return m_OtherOwnerNotInsured
            End Get
            Set(ByVal value As Name)
                ' Reports OtherOwnerNotInsured, the same key that Children uses for this entry.
                SetFieldValue(Of Name)(m_OtherOwnerNotInsured, value, "OtherOwnerNotInsured", False)
            End Set
        End Property

        Public Property Operators() As InsCollection(Of [Operator])
            Get
                If m_Operators Is Nothing Then
                    m_Operators = New InsCollection(Of [Operator])()
                End If
                Return m_Operators
            End Get
            Set(ByVal value As InsCollection(Of [Operator]))
                SetFieldValue(Of InsCollection(Of [Operator]))(m_Operators, value, "Operators", False)
            End Set
        End Property


        ''' <summary>
        ''' Maps the list through the RVWatercraftAdditionalInterestLink table. Its key adds
        ''' additionalinterest_num to this unit's four key columns, and its extra columns include
        ''' packagepart_num.
        ''' </summary>
        <LinkTable("RVWatercraftAdditionalInterestLink", New String() {"policy_id", "policyimage_num", "location_num", "rvwatercraft_num", "additionalinterest_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> _
        Public Property AdditionalInterests() As InsCollection(Of AdditionalInterest)
            Get
                If m_AdditionalInterests Is Nothing Then
                    m_AdditionalInterests = New InsCollection(Of AdditionalInterest)()
                End If
                Return m_AdditionalInterests
            End Get
            Set(ByVal value As InsCollection(Of AdditionalInterest))
                SetFieldValue(Of InsCollection(Of AdditionalInterest))(m_AdditionalInterests, value, "AdditionalInterests", False)
            End Set
        End Property


        ''' <summary>
        ''' This link table lists its key columns in a different order from the additional-interest
        ''' link, with location_num after coverage_num. The CoverageExposure attribute tags these
        ''' coverages with the rvWatercraft exposure id. Keep both column arrays matching the table
        ''' if either one changes.
        ''' </summary>
        <LinkTable("RVWatercraftCoverageLink", New String() {"policy_id", "policyimage_num", "rvwatercraft_num", "coverage_num", "location_num"}, New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})> _
        <CoverageExposure(CoverageExposureID.rvWatercraft)> _
        Public Property Coverages() As InsCollection(Of Coverage)
            Get
                If m_Coverages Is Nothing Then
                    m_Coverages = New InsCollection(Of Coverage)()
                End If
                Return m_Coverages
            End Get
            Set(ByVal value As InsCollection(Of Coverage))
                SetFieldValue(Of InsCollection(Of Coverage))(m_Coverages, value, "Coverages", False)
            End Set
        End Property

        Public Property RvWatercraftTrailers() As InsCollection(Of RvWatercraftTrailer)
            Get
                If m_RvWatercraftTrailers Is Nothing Then
                    m_RvWatercraftTrailers = New InsCollection(Of RvWatercraftTrailer)()
                End If
                Return m_RvWatercraftTrailers
            End Get
            Set(ByVal value As InsCollection(Of RvWatercraftTrailer))
                SetFieldValue(Of InsCollection(Of RvWatercraftTrailer))(m_RvWatercraftTrailers, value, "RvWatercraftTrailers", False)
            End Set
        End Property

        Public Property RvWatercraftMotors() As InsCollection(Of RvWatercraftMotor)
            Get
                If m_RvWatercraftMotors Is Nothing Then
                    m_RvWatercraftMotors = New InsCollection(Of RvWatercraftMotor)()
                End If
                Return m_RvWatercraftMotors
            End Get
            Set(ByVal value As InsCollection(Of RvWatercraftMotor))
                SetFieldValue(Of InsCollection(Of RvWatercraftMotor))(m_RvWatercraftMotors, value, "RvWatercraftMotors", False)
            End Set
        End Property


        ''' <summary>
        ''' Unlike the other list properties, this name is singular and matches the element type's
        ''' name. The same string is used as the DataMember name and the Children key.
        ''' </summary>
        Public Property RvWatercraftEquipment() As InsCollection(Of RvWatercraftEquipment)
            Get
                If m_RvWatercraftEquipment Is Nothing Then
                    m_RvWatercraftEquipment = New InsCollection(Of RvWatercraftEquipment)()
                End If
                Return m_RvWatercraftEquipment
            End Get
            Set(ByVal value As InsCollection(Of RvWatercraftEquipment))
                SetFieldValue(Of InsCollection(Of RvWatercraftEquipment))(m_RvWatercraftEquipment, value, "RvWatercraftEquipment", False)
            End Set
        End Property

#End Region

        ''' <summary>
        ''' Builds, once per instance, a registry of this unit's child members on top of the base
        ''' class registry, pairing each name with a getter lambda and a setter lambda. Every getter
        ''' used here creates its value on demand, so the registered getters do not return Nothing.
        ''' </summary>
        Public Overrides ReadOnly Property Children() As Children
            Get
                If m_Children Is Nothing Then
                    ' MyBase.Children is evaluated first and passed in, so the base type's entries
                    ' sit under this type's own entries.
                    m_Children = New Children(Of RvWatercraft)(MyBase.Children)
                    ' The setter lambdas assign through the public properties. Writes made through
                    ' the registry therefore reach SetFieldValue exactly as direct assignments do.
                    m_Children.Add(Of Name)("OtherOwnerNotInsured", Function(x) x.OtherOwnerNotInsured, Sub(x, y) x.OtherOwnerNotInsured = y)
                    m_Children.Add(Of InsCollection(Of [Operator]))("Operators", Function(x) x.Operators, Sub(x, y) x.Operators = y)
                    m_Children.Add(Of InsCollection(Of AdditionalInterest))("AdditionalInterests", Function(x) x.AdditionalInterests, Sub(x, y) x.AdditionalInterests = y)
                    m_Children.Add(Of InsCollection(Of Coverage))("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
                    m_Children.Add(Of InsCollection(Of RvWatercraftMotor))("RvWatercraftMotors", Function(x) x.RvWatercraftMotors, Sub(x, y) x.RvWatercraftMotors = y)
                    m_Children.Add(Of InsCollection(Of RvWatercraftTrailer))("RvWatercraftTrailers", Function(x) x.RvWatercraftTrailers, Sub(x, y) x.RvWatercraftTrailers = y)
                    m_Children.Add(Of InsCollection(Of RvWatercraftEquipment))("RvWatercraftEquipment", Function(x) x.RvWatercraftEquipment, Sub(x, y) x.RvWatercraftEquipment = y)
                End If
                ' Later calls return the same instance, so each entry above is registered only
                ' once per object.
                Return m_Children
            End Get
        End Property

#Region "Serialization Events"

        ''' <summary>
        ''' Runs just before serialization. EmitDefaultValue False omits only default values, and
        ''' for String the default is Nothing, not an empty string. Setting each blank or
        ''' whitespace-only string to Nothing here lets those members be left out. For example,
        ''' m_Model holding three spaces becomes Nothing and is not written.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(Me.m_Year) Then
                Me.m_Year = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Manufacturer) Then
                Me.m_Manufacturer = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Model) Then
                Me.m_Model = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_SerialNumber) Then
                Me.m_SerialNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_WatersNavigated) Then
                Me.m_WatersNavigated = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Calculation) Then
                Me.m_Calculation = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_Description) Then
                Me.m_Description = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_OtherOwnerName) Then
                Me.m_OtherOwnerName = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ConsentToRateExplanation) Then
                Me.m_ConsentToRateExplanation = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ConsentToRateCoverageEliminated) Then
                Me.m_ConsentToRateCoverageEliminated = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_ConsentToRateCoverageInvolved) Then
                Me.m_ConsentToRateCoverageInvolved = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_IndividualRiskFilingExplanation) Then
                Me.m_IndividualRiskFilingExplanation = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_MotorManufacturer) Then
                Me.m_MotorManufacturer = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_MotorModel) Then
                Me.m_MotorModel = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_MotorSerialNumber) Then
                Me.m_MotorSerialNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_LinkNumber) Then
                Me.m_LinkNumber = Nothing
            End If
            If String.IsNullOrWhiteSpace(Me.m_StorageLocation) Then
                Me.m_StorageLocation = Nothing
            End If
        End Sub


        ''' <summary>
        ''' Runs after the object has been written and puts String.Empty back into each field the
        ''' previous hook set to Nothing, so the String properties never return Nothing. Whitespace
        ''' is not restored: the three-space m_Model comes back as an empty string.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Covers the same 17 String fields in the same order as OnSerializingMethod. A String
            ' field added to the class needs a matching step in all three hooks.
            If m_Year Is Nothing Then
                m_Year = String.Empty
            End If
            If m_Manufacturer Is Nothing Then
                m_Manufacturer = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_SerialNumber Is Nothing Then
                m_SerialNumber = String.Empty
            End If
            If m_WatersNavigated Is Nothing Then
                m_WatersNavigated = String.Empty
            End If
            If m_Calculation Is Nothing Then
                m_Calculation = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_OtherOwnerName Is Nothing Then
                m_OtherOwnerName = String.Empty
            End If
            If m_ConsentToRateExplanation Is Nothing Then
                m_ConsentToRateExplanation = String.Empty
            End If
            If m_ConsentToRateCoverageEliminated Is Nothing Then
                m_ConsentToRateCoverageEliminated = String.Empty
            End If
            If m_ConsentToRateCoverageInvolved Is Nothing Then
                m_ConsentToRateCoverageInvolved = String.Empty
            End If
            If m_IndividualRiskFilingExplanation Is Nothing Then
                m_IndividualRiskFilingExplanation = String.Empty
            End If
            If m_MotorManufacturer Is Nothing Then
                m_MotorManufacturer = String.Empty
            End If
            If m_MotorModel Is Nothing Then
                m_MotorModel = String.Empty
            End If
            If m_MotorSerialNumber Is Nothing Then
                m_MotorSerialNumber = String.Empty
            End If
            If m_LinkNumber Is Nothing Then
                m_LinkNumber = String.Empty
            End If
            If m_StorageLocation Is Nothing Then
                m_StorageLocation = String.Empty
            End If
        End Sub


        ''' <summary>
        ''' Runs after reading. DataContractSerializer builds the object without running the
        ''' constructor or the field initializers. Any String member absent from the payload,
        ''' including every one that was blank when written, therefore arrives as Nothing, and this
        ''' hook restores String.Empty for each of them.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Non-String members need no such step. Omitted Integers, Decimals and Booleans come
            ' back as 0, 0D and False, while the IdValue, Name and list fields stay Nothing until
            ' their getters create them.
            If m_Year Is Nothing Then
                m_Year = String.Empty
            End If
            If m_Manufacturer Is Nothing Then
                m_Manufacturer = String.Empty
            End If
            If m_Model Is Nothing Then
                m_Model = String.Empty
            End If
            If m_SerialNumber Is Nothing Then
                m_SerialNumber = String.Empty
            End If
            If m_WatersNavigated Is Nothing Then
                m_WatersNavigated = String.Empty
            End If
            If m_Calculation Is Nothing Then
                m_Calculation = String.Empty
            End If
            If m_Description Is Nothing Then
                m_Description = String.Empty
            End If
            If m_OtherOwnerName Is Nothing Then
                m_OtherOwnerName = String.Empty
            End If
            If m_ConsentToRateExplanation Is Nothing Then
                m_ConsentToRateExplanation = String.Empty
            End If
            If m_ConsentToRateCoverageEliminated Is Nothing Then
                m_ConsentToRateCoverageEliminated = String.Empty
            End If
            If m_ConsentToRateCoverageInvolved Is Nothing Then
                m_ConsentToRateCoverageInvolved = String.Empty
            End If
            If m_IndividualRiskFilingExplanation Is Nothing Then
                m_IndividualRiskFilingExplanation = String.Empty
            End If
            If m_MotorManufacturer Is Nothing Then
                m_MotorManufacturer = String.Empty
            End If
            If m_MotorModel Is Nothing Then
                m_MotorModel = String.Empty
            End If
            If m_MotorSerialNumber Is Nothing Then
                m_MotorSerialNumber = String.Empty
            End If
            If m_LinkNumber Is Nothing Then
                m_LinkNumber = String.Empty
            End If
            If m_StorageLocation Is Nothing Then
                m_StorageLocation = String.Empty
            End If
        End Sub

#End Region

    End Class

End Namespace
