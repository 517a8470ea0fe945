' Maps rows of two policy detail tables to objects: OptionalCoverage for the OptionalCoverages
' table and OptionalCoverageE for the FarmBarnBuildingOptionalCoverage table. Each backing field
' carries a DataField column name for table mapping and a DataMember name for contract
' serialization. Property setters route through the inherited SetFieldValue and pass the
' DataMember name as a string. Each class links to one Coverage through a link table and exposes
' that link through a lazily built Children registry. OptionalCoverage also swaps blank strings
' and empty dates to Nothing around serialization and restores them afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

''' <summary>
''' The DataTable key is policy_id, policyimage_num, optionalcoverages_num and location_num, so
''' m_OptionalCoveragesNum and m_LocationNum together identify a row within a policy image.
''' KnownType lets the contract serializer resolve the Coverage held in m_Coverage. The Coverage
''' attribute names the same link table that the Coverage property's LinkTable attribute describes.
''' </summary>
<Serializable()> _
<KnownType(GetType(Coverage))> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "OptionalCoverages", "", New String() {"policy_id", "policyimage_num", "optionalcoverages_num", "location_num"})> _
<Coverage("OptionalCoverageCoverageLink", True)> _
Public Class OptionalCoverage
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithCoverage
    Implements IPDetObjWithPackageUnitNum

    ''' <summary>
    ''' Part of the table key. The LocationNum getter creates an IdValue for it when it is Nothing.
    ''' </summary>
    <DataField("location_num")> _
    <DataMember(name:="LocationNum", EmitDefaultValue:=False)> _
    Protected m_LocationNum As IdValue

    ''' <summary>
    ''' Backs UnitNum. ParentUnitNumPropertyName and ParentUnitNumFieldName return this field's
    ''' DataMember and DataField names as strings, so renaming either name means updating those
    ''' functions as well.
    ''' </summary>
    <DataField("optionalcoverages_num")> _
    <DataMember(name:="OptionalCoveragesNum", EmitDefaultValue:=False)> _
    Protected m_OptionalCoveragesNum As IdValue

    ''' <summary>
    ''' Stored separately from the key number. Changing it does not touch m_OptionalCoveragesNum.
    ''' </summary>
    <DataField("optionalcoverages_display_num")> _
    <DataMember(name:="OptionalCoveragesDisplayNum", EmitDefaultValue:=False)> _
    Protected m_OptionalCoveragesDisplayNum As Integer

    <DataField("packagepart_num")> _
    <DataMember(name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer

    <DataField("package_unit_num")> _
    <DataMember(name:="PackageUnitNum", EmitDefaultValue:=False)> _
    Protected m_PackageUnitNum As IdValue

    ''' <summary>
    ''' Starts as String.Empty. The serialization hooks set it to Nothing while writing and restore
    ''' String.Empty afterwards.
    ''' </summary>
    <DataField("description")> _
    <DataMember(name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String = String.Empty

    <DataField("number_of_vehicles")> _
    <DataMember(name:="NumberOfVehicles", EmitDefaultValue:=False)> _
    Protected m_NumberOfVehicles As Short

    ''' <summary>
    ''' The included, additional and total limits are three independent columns. No code in this
    ''' class computes TotalLimit from the other two, so each must be set on its own.
    ''' </summary>
    <DataField("included_limit")> _
    <DataMember(name:="IncludedLimit", EmitDefaultValue:=False)> _
    Protected m_IncludedLimit As Decimal

    <DataField("additional_limit")> _
    <DataMember(name:="AdditionalLimit", EmitDefaultValue:=False)> _
    Protected m_AdditionalLimit As Decimal

    <DataField("total_limit")> _
    <DataMember(name:="TotalLimit", EmitDefaultValue:=False)> _
    Protected m_TotalLimit As Decimal

    <DataField("deductible_amount")> _
    <DataMember(name:="DeductibleAmount", EmitDefaultValue:=False)> _
    Protected m_DeductibleAmount As Decimal

    <DataField("premium")> _
    <DataMember(name:="Premium", EmitDefaultValue:=False)> _
    Protected m_Premium As Decimal

    <DataField("optionalcoveragetype_id")> _
    <DataMember(name:="OptionalCoverageTypeId", EmitDefaultValue:=False)> _
    Protected m_OptionalCoverageTypeId As Integer

    'added lossassessmentlimit_id
    <DataField("lossassessmentlimit_id")> _
    <DataMember(name:="LossAssessmentLimitId", EmitDefaultValue:=False)> _
    Protected m_LossAssessmentLimitId As Integer

    ''' <summary>
    ''' Like m_Description, it starts as String.Empty and is blanked to Nothing only for the
    ''' duration of serialization.
    ''' </summary>
    <DataField("calc")> _
    <DataMember(name:="Calculation", EmitDefaultValue:=False)> _
    Protected m_Calculation As String = String.Empty

    <DataField("repaircostterm")> _
    <DataMember(name:="RepairCostTerm", EmitDefaultValue:=False)> _
    Protected m_RepairCostTerm As Boolean

    ''' <summary>
    ''' Unlike the string fields, this field gets no initializer. The serialization hooks call
    ''' IsEmpty, IsNothing, SetToNothing and SetToEmpty on it directly.
    ''' </summary>
    <DataField("mobilehomeeffectivedate")> _
    <DataMember(name:="MobileHomeEffectiveDate", EmitDefaultValue:=False)> _
    Protected m_MobileHomeEffectiveDate As InsDateTime

    <DataField("minesubsidencedescribedlocation")> _
    <DataMember(name:="MineSubsidenceDescribedLocation", EmitDefaultValue:=False)> _
    Protected m_MineSubsidenceDescribedLocation As Boolean

    <DataField("Package_Sync_Identifier")> _
    <DataMember(name:="PackageSyncIdentifier", EmitDefaultValue:=False)> _
    Protected m_PackageSyncIdentifier As Guid

    'referenced objects
    <DataMember(name:="Coverage", EmitDefaultValue:=False)> _
    Protected m_Coverage As Coverage

    ''' <summary>
    ''' This field is excluded from serialization, so it is Nothing after deserialization. The
    ''' Children getter rebuilds it on first access because it only checks for Nothing.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of OptionalCoverage)

    ''' <summary>
    ''' Returns the DataMember name of the unit-number field, which matches the name the UnitNum
    ''' setter passes to SetFieldValue.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "OptionalCoveragesNum"
    End Function

    ''' <summary>
    ''' Returns the column name of the unit-number field, which is one of the DataTable key columns.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "optionalcoverages_num"
    End Function


    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub

    ''' <summary>
    ''' The getter never returns Nothing. It creates an IdValue on first read and stores it, so
    ''' later reads return the same instance.
    ''' </summary>
    Public Property LocationNum As IdValue
        Get
            ' The getter creates the IdValue itself and assigns it straight to the field without
            ' calling SetFieldValue.
            If m_LocationNum Is Nothing Then
                m_LocationNum = New IdValue()
            End If
            Return m_LocationNum
        End Get
        Set(Value As IdValue)
            SetFieldValue(m_LocationNum, Value, "LocationNum")
        End Set
    End Property

    ''' <summary>
    ''' Exposes m_OptionalCoveragesNum under the interface name UnitNum. The setter still reports
    ''' "OptionalCoveragesNum", the field's DataMember name, rather than "UnitNum".
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_OptionalCoveragesNum Is Nothing Then
                m_OptionalCoveragesNum = New IdValue()
            End If
            Return m_OptionalCoveragesNum
        End Get
        Set(Value As IdValue)
            SetFieldValue(m_OptionalCoveragesNum, Value, "OptionalCoveragesNum")
        End Set
    End Property

    ''' <summary>
    ''' Reads and writes m_OptionalCoveragesDisplayNum. The setter reports
    ''' "OptionalCoveragesDisplayNum" rather than the property's own name.
    ''' </summary>
    Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
        Get
            Return m_OptionalCoveragesDisplayNum
        End Get
        Set(Value As Integer)
            SetFieldValue(m_OptionalCoveragesDisplayNum, Value, "OptionalCoveragesDisplayNum")
        End Set
    End Property


    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(Value As Integer)
            SetFieldValue(m_PackagePartNum, Value, "PackagePartNum")
        End Set
    End Property

    ''' <summary>
    ''' This class implements IPDetObjWithPackageUnitNum. The getter lazily creates the IdValue in
    ''' the same way as LocationNum.
    ''' </summary>
    Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            If m_PackageUnitNum Is Nothing Then
                m_PackageUnitNum = New IdValue()
            End If
            Return m_PackageUnitNum
        End Get
        Set(Value As IdValue)
            SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum")
        End Set
    End Property

    Public Property Description As String
        Get
            Return m_Description
        End Get
        Set(Value As String)
            SetFieldValue(m_Description, Value, "Description")
        End Set
    End Property

    ''' <summary>
    ''' Stored as Short to match the field. Values outside the Short range cannot be assigned
    ''' without a conversion error.
    ''' </summary>
    Public Property NumberOfVehicles As Short
        Get
            Return m_NumberOfVehicles
        End Get
        Set(value As Short)
            SetFieldValue(m_NumberOfVehicles, value, "NumberOfVehicles")
        End Set
    End Property

    Public Property IncludedLimit As Decimal
        Get
            Return m_IncludedLimit
        End Get
        Set(value As Decimal)
            SetFieldValue(m_IncludedLimit, value, "IncludedLimit")
        End Set
    End Property

    Public Property AdditionalLimit As Decimal
        Get
            Return m_AdditionalLimit
        End Get
        Set(value As Decimal)
            SetFieldValue(m_AdditionalLimit, value, "AdditionalLimit")
        End Set
    End Property

    Public Property TotalLimit As Decimal
        Get
            Return m_TotalLimit
        End Get
        Set(value As Decimal)
            SetFieldValue(m_TotalLimit, value, "TotalLimit")
        End Set
    End Property

    Public Property DeductibleAmount As Decimal
        Get
            Return m_DeductibleAmount
        End Get
        Set(value As Decimal)
            SetFieldValue(m_DeductibleAmount, value, "DeductibleAmount")
        End Set
    End Property

    Public Property Premium As Decimal
        Get
            Return m_Premium
        End Get
        Set(value As Decimal)
            SetFieldValue(m_Premium, value, "Premium")
        End Set
    End Property


    Public Property OptionalCoverageTypeId As Integer
        Get
            Return m_OptionalCoverageTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_OptionalCoverageTypeId, value, "OptionalCoverageTypeId")
        End Set
    End Property

    Public Property LossAssessmentLimitId As Integer
        Get
            Return m_LossAssessmentLimitId
        End Get
        Set(Value As Integer)
            SetFieldValue(m_LossAssessmentLimitId, Value, "LossAssessmentLimitId")
        End Set
    End Property

    ''' <summary>
    ''' This is the only setter here that guards the SetFieldValue call.
    ''' </summary>
    Public Property Calculation As String
        Get
            Return m_Calculation
        End Get
        Set(value As String)
            ' While the current value is Nothing or empty, every assignment goes through.
            ' Otherwise equal values are skipped. For example, with "A" stored, setting "A" does
            ' nothing, while setting "B" calls SetFieldValue. With "" stored, setting "" still
            ' calls SetFieldValue. VB string comparison treats Nothing as "", so with "A" stored,
            ' setting Nothing counts as different and goes through.
            If String.IsNullOrEmpty(m_Calculation) OrElse value <> m_Calculation Then
                SetFieldValue(m_Calculation, value, "Calculation")
            End If
        End Set
    End Property

    Public Property RepairCostTerm As Boolean
        Get
            Return m_RepairCostTerm
        End Get
        Set(value As Boolean)
            SetFieldValue(m_RepairCostTerm, value, "RepairCostTerm")
        End Set
    End Property

    Public Property MobileHomeEffectiveDate As InsDateTime
        Get
            Return m_MobileHomeEffectiveDate
        End Get
        Set(Value As InsDateTime)
            SetFieldValue(m_MobileHomeEffectiveDate, Value, "MobileHomeEffectiveDate")
        End Set
    End Property

    Public Property MineSubsidenceDescribedLocation As Boolean
        Get
            Return m_MineSubsidenceDescribedLocation
        End Get
        Set(Value As Boolean)
            SetFieldValue(m_MineSubsidenceDescribedLocation, Value, "MineSubsidenceDescribedLocation")
        End Set
    End Property

    Public Property PackageSyncIdentifier As Guid
        Get
            Return m_PackageSyncIdentifier
        End Get
        Set(Value As Guid)
            SetFieldValue(m_PackageSyncIdentifier, Value, "PackageSyncIdentifier")
        End Set
    End Property

    ''' <summary>
    ''' The link rows are keyed by policy_id, policyimage_num and coverage_num only, with no
    ''' location or unit number. The second array lists the extra columns held on the link row.
    ''' </summary>
    <LinkTable("OptionalCoverageCoverageLink", New String() {"policy_id", "policyimage_num", "coverage_num"}, _
        New String() {"dscr", "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
    Public Property Coverage As Coverage Implements IPDetObjWithCoverage.Coverage
        Get
            Return m_Coverage
        End Get
        Set(value As Coverage)
            ' Uses the four-argument base overload, unlike the scalar setters, which use three
            ' arguments.
            MyBase.SetFieldValue(m_Coverage, value, "Coverage", False)
        End Set
    End Property

    ''' <summary>
    ''' Returns 0 when no Coverage is attached. Otherwise it returns the attached Coverage's own
    ''' code id.
    ''' </summary>
    Public ReadOnly Property CoverageCodeId As Integer Implements IPDetObjWithCoverage.CoverageCodeId
        Get
            If Not Coverage Is Nothing Then
                Return Coverage.CoverageCodeId
            End If

            Return 0
        End Get
    End Property

    ''' <summary>
    ''' Built once per instance on top of the base class's children. It registers "Coverage" with a
    ''' getter and setter lambda so code working through Children can read or replace the linked
    ''' coverage by name. The setter lambda goes through the Coverage property, and so through
    ''' SetFieldValue.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of OptionalCoverage)(MyBase.Children)
                m_Children.Add(Of Coverage)("Coverage",
                    Function(x) x.Coverage,
                    Sub(x, y) x.Coverage = y)
            End If
            Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' With EmitDefaultValue False, a member set to Nothing is left out of the output. Blank
    ''' strings are therefore dropped rather than written as "". For example, a Description of "   "
    ''' is nulled here and omitted from the output.
    ''' </summary>
    <OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If String.IsNullOrWhiteSpace(m_Calculation) Then m_Calculation = Nothing
        If m_MobileHomeEffectiveDate.IsEmpty Then m_MobileHomeEffectiveDate.SetToNothing()
    End Sub

    ''' <summary>
    ''' Runs after writing and puts back the in-memory defaults, so callers never see Nothing. A
    ''' whitespace-only Description such as "   " comes back as String.Empty, not its original
    ''' spaces.
    ''' </summary>
    <OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Calculation Is Nothing Then m_Calculation = String.Empty
        If m_MobileHomeEffectiveDate.IsNothing Then m_MobileHomeEffectiveDate.SetToEmpty()
    End Sub

    ''' <summary>
    ''' Omitted members arrive as Nothing because field initializers do not run during contract
    ''' deserialization. This hook restores the same defaults that OnSerialized uses.
    ''' </summary>
    <OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Calculation Is Nothing Then m_Calculation = String.Empty
        If m_MobileHomeEffectiveDate.IsNothing Then m_MobileHomeEffectiveDate.SetToEmpty()
    End Sub

End Class

''' <summary>
''' Keyed by policy_id, policyimage_num, location_num, farmbarnbuilding_num and
''' farmbarnbuildingoptionalcoverage_num. DataFieldMissing lists the columns of
''' m_ExtendFarmIncomeOptionId and m_RestorationMonthsId, though both fields still carry DataField
''' attributes. This class implements IPDetObjWithPackagePartNum rather than the PackageUnitNum
''' interface, and it has no string or date fields and no serialization hooks.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "FarmBarnBuildingOptionalCoverage", "", New String() {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "farmbarnbuildingoptionalcoverage_num"})> _
<DataFieldMissing({"extendfarmincomeoption_id", "restorationmonths_id"})> _
<Coverage("FarmBarnBuildingOptionalCoverageLink", True)>
Public Class OptionalCoverageE
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithCoverage
    Implements IPDetObjWithPackagePartNum

    <DataField("location_num")> _
    <DataMember(name:="LocationNum", EmitDefaultValue:=False)> _
    Protected m_LocationNum As IdValue

    ''' <summary>
    ''' Backs UnitNum. The constructor creates it eagerly, and the UnitNum getter also creates it
    ''' lazily.
    ''' </summary>
    <DataField("farmbarnbuildingoptionalcoverage_num")> _
    <DataMember(name:="FarmBarnBuildingOptionalCoverageNum", EmitDefaultValue:=False)> _
    Protected m_FarmBarnBuildingOptionalCoverageNum As IdValue

    <DataField("packagepart_num")> _
    <DataMember(name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer

    ''' <summary>
    ''' Part of the table key. The getter creates it lazily when it is Nothing.
    ''' </summary>
    <DataField("farmbarnbuilding_num")> _
    <DataMember(name:="FarmBarnBuildingNum", EmitDefaultValue:=False)> _
    Protected m_FarmBarnBuildingNum As IdValue

    ''' <summary>
    ''' Listed in the class's DataFieldMissing attribute.
    ''' </summary>
    <DataField("extendfarmincomeoption_id")> _
    <DataMember(name:="ExtendFarmIncomeOptionId", EmitDefaultValue:=False)> _
    Protected m_ExtendFarmIncomeOptionId As Integer

    <DataField("livestocktype_id")> _
    <DataMember(name:="LivestockTypeId", EmitDefaultValue:=False)> _
    Protected m_LivestockTypeId As Integer

    ''' <summary>
    ''' Listed in the class's DataFieldMissing attribute, together with the extend-farm-income
    ''' option id.
    ''' </summary>
    <DataField("restorationmonths_id")> _
    <DataMember(name:="RestorationMonthsId", EmitDefaultValue:=False)> _
    Protected m_RestorationMonthsId As Integer

    <DataField("has_exterior_door_window_surfacing")> _
    <DataMember(name:="ExteriorDoorWindowSurfacing", EmitDefaultValue:=False)> _
    Protected m_ExteriorDoorWindowSurfacing As Boolean

    <DataField("has_exterior_wall_surfacing")> _
    <DataMember(name:="ExteriorWallSurfacing", EmitDefaultValue:=False)> _
    Protected m_ExteriorWallSurfacing As Boolean

    <DataField("has_roof_surfacing")> _
    <DataMember(name:="RoofSurfacing", EmitDefaultValue:=False)> _
    Protected m_RoofSurfacing As Boolean

    'referenced objects
    <DataMember(name:="Coverage", EmitDefaultValue:=False)> _
    Protected m_Coverage As Coverage

    <NonSerialized()> _
    Private m_Children As Children(Of OptionalCoverageE)

    ''' <summary>
    ''' Only the unit number is created here. LocationNum and FarmBarnBuildingNum stay Nothing until
    ''' their getters are first read.
    ''' </summary>
    Public Sub New()
        m_FarmBarnBuildingOptionalCoverageNum = New IdValue
    End Sub

    ''' <summary>
    ''' Returns the DataMember name of m_FarmBarnBuildingOptionalCoverageNum, the same string the
    ''' UnitNum setter reports.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "FarmBarnBuildingOptionalCoverageNum"
    End Function

    ''' <summary>
    ''' Returns the key column name of the unit number as given in the DataTable attribute.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "farmbarnbuildingoptionalcoverage_num"
    End Function


    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub

    ''' <summary>
    ''' Same lazy-creation pattern as OptionalCoverage.LocationNum: the getter never returns
    ''' Nothing.
    ''' </summary>
    Public Property LocationNum As IdValue
        Get
            If m_LocationNum Is Nothing Then m_LocationNum = New IdValue
            Return m_LocationNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_LocationNum, value, "LocationNum")
        End Set
    End Property

    ''' <summary>
    ''' The setter reports "FarmBarnBuildingOptionalCoverageNum", the field's DataMember name,
    ''' rather than "UnitNum".
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If m_FarmBarnBuildingOptionalCoverageNum Is Nothing Then m_FarmBarnBuildingOptionalCoverageNum = New IdValue
            Return m_FarmBarnBuildingOptionalCoverageNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_FarmBarnBuildingOptionalCoverageNum, value, "FarmBarnBuildingOptionalCoverageNum")
        End Set
    End Property

    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum")
        End Set
    End Property

    ''' <summary>
    ''' Part of both the table key and the link-table key.
    ''' </summary>
    Public Property FarmBarnBuildingNum As IdValue
        Get
            If m_FarmBarnBuildingNum Is Nothing Then m_FarmBarnBuildingNum = New IdValue
            Return m_FarmBarnBuildingNum
        End Get
        Set(value As IdValue)
            SetFieldValue(m_FarmBarnBuildingNum, value, "FarmBarnBuildingNum")
        End Set
    End Property

    Public Property ExtendFarmIncomeOptionId As Integer
        Get
            Return m_ExtendFarmIncomeOptionId
        End Get
        Set(value As Integer)
            SetFieldValue(m_ExtendFarmIncomeOptionId, value, "ExtendFarmIncomeOptionId")
        End Set
    End Property

    Public Property LivestockTypeId As Integer
        Get
            Return m_LivestockTypeId
        End Get
        Set(value As Integer)
            SetFieldValue(m_LivestockTypeId, value, "LivestockTypeId")
        End Set
    End Property


    Public Property RestorationMonthsId As Integer
        Get
            Return m_RestorationMonthsId
        End Get
        Set(value As Integer)
            SetFieldValue(m_RestorationMonthsId, value, "RestorationMonthsId")
        End Set
    End Property

    Public Property ExteriorDoorWindowSurfacing As Boolean
        Get
            Return m_ExteriorDoorWindowSurfacing
        End Get
        Set(value As Boolean)
            SetFieldValue(m_ExteriorDoorWindowSurfacing, value, "ExteriorDoorWindowSurfacing")
        End Set
    End Property

    Public Property ExteriorWallSurfacing As Boolean
        Get
            Return m_ExteriorWallSurfacing
        End Get
        Set(value As Boolean)
            SetFieldValue(m_ExteriorWallSurfacing, value, "ExteriorWallSurfacing")
        End Set
    End Property

    Public Property RoofSurfacing As Boolean
        Get
            Return m_RoofSurfacing
        End Get
        Set(value As Boolean)
            SetFieldValue(m_RoofSurfacing, value, "RoofSurfacing")
        End Set
    End Property

    ''' <summary>
    ''' These link rows carry the full parent key, including location_num and farmbarnbuilding_num,
    ''' plus coverage_num. The extra-column list has no dscr, unlike the OptionalCoverage link.
    ''' </summary>
    <LinkTable("FarmBarnBuildingOptionalCoverageLink", New String() {"policy_id", "policyimage_num", "location_num", "farmbarnbuilding_num", "farmbarnbuildingoptionalcoverage_num", "coverage_num"}, _
        New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})> _
    Public Property Coverage As Coverage Implements IPDetObjWithCoverage.Coverage
        Get
            Return m_Coverage
        End Get
        Set(value As Coverage)
            ' Same four-argument base overload as OptionalCoverage.Coverage.
            MyBase.SetFieldValue(m_Coverage, value, "Coverage", False)
        End Set
    End Property

    ''' <summary>
    ''' Returning Nothing from an Integer property yields 0, so a missing Coverage gives 0, the same
    ''' result as OptionalCoverage.CoverageCodeId.
    ''' </summary>
    Public ReadOnly Property CoverageCodeId As Integer Implements IPDetObjWithCoverage.CoverageCodeId
        Get
            If Me.Coverage IsNot Nothing Then
                Return Me.Coverage.CoverageCodeId
            End If
            Return Nothing
        End Get
    End Property

    ''' <summary>
    ''' Same lazy registry as in OptionalCoverage, typed to this class. m_Children is NonSerialized,
    ''' so it is rebuilt on first access after deserialization.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
        Get
            If m_Children Is Nothing Then
                m_Children = New Children(Of OptionalCoverageE)(MyBase.Children)
                m_Children.Add(Of Coverage)("Coverage",
                Function(x) x.Coverage,
                Sub(x, y) x.Coverage = y)
            End If
            Return m_Children
        End Get
    End Property


End Class


End Namespace
