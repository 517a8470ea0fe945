Imports System.Runtime.Serialization
Imports System.Security.Permissions
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

  ''' <summary>
  ''' The key columns are policy_id, policyimage_num, location_num and elevation_num, and the last
  ''' two match the DataField strings on m_LocationNum and m_ElevationNum. The DataFieldMissing
  ''' attribute names added_date, and unlike CommunityMapping, this constructor sets no AddedDate.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataTable("Connection_Company", "Elevation", "", "policy_id", "policyimage_num", "location_num", "elevation_num")>
  <DataFieldMissing("added_date")>
  Public Class Elevation
    Inherits InsPolicyObject
    Implements IPDetObjWithUnitNum

#Region " Member Variables "

    ''' <summary>
    ''' The constructor leaves this at 0, so EmitDefaultValue False keeps it out of the message
    ''' until a caller sets a non-zero status.
    ''' </summary>
    <DataField("detailstatuscode_id")>
    <DataMember(Name:="DetailStatusCode", EmitDefaultValue:=False)>
    Private m_DetailStatusCode As Int32

    ''' <summary>
    ''' This is the backing field for UnitNum. There is no property named ElevationNum.
    ''' </summary>
    <DataField("elevation_num")>
    <DataMember(Name:="ElevationNum", EmitDefaultValue:=False)>
    Private m_ElevationNum As IdValue

    ''' <summary>
    ''' This is part of the table key, but the constructor does not set it and SetParentNums is
    ''' empty. Only an explicit LocationNum assignment fills it.
    ''' </summary>
    <DataField("location_num")>
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
    Private m_LocationNum As IdValue

    ''' <summary>
    ''' Every member uses EmitDefaultValue False. A False indicator or a zero amount or elevation is
    ''' left out of the message and reads back as the same default, so a stored zero cannot be told
    ''' apart from a value never set.
    ''' </summary>
    <DataField("zonecert_indicator")>
    <DataMember(Name:="ZoneCertificateeIndicator", EmitDefaultValue:=False)>
    Private m_ZoneCertificateeIndicator As Boolean

    ''' <summary>
    ''' Column names and member names are spelled differently, for example certcode_indicator and
    ''' CertificateCodeIndicator. The database side follows the DataField string and the message
    ''' side follows the DataMember name, so each can only be renamed together with its own
    ''' counterpart.
    ''' </summary>
    <DataField("certcode_indicator")>
    <DataMember(Name:="CertificateCodeIndicator", EmitDefaultValue:=False)>
    Private m_CertificateCodeIndicator As Boolean

    <DataField("elevatedbuilding_indicator")>
    <DataMember(Name:="ElevatedBuildingIndicator", EmitDefaultValue:=False)>
    Private m_ElevatedBuildingIndicator As Boolean

    ''' <summary>
    ''' The type-id fields follow the same rule as the indicators: 0 is their starting value, and 0
    ''' is not written out.
    ''' </summary>
    <DataField("lowestadjacent_elevationgradetype_id")>
    <DataMember(Name:="LowestAdjacentElevationGradeTypeId", EmitDefaultValue:=False)>
    Private m_LowestAdjacentElevationGradeTypeId As Int32

    <DataField("building_diagramcodetype_id")>
    <DataMember(Name:="BuildingDiagramCodeTypeId", EmitDefaultValue:=False)>
    Private m_BuildingDiagramCodeTypeId As Int32

    ''' <summary>
    ''' Elevation has no OnSerializing hooks, so unlike RenewalOfferInstallmentDetail, an empty
    ''' certificate date is not switched to the nothing state before sending.
    ''' </summary>
    <DataField("elevationcert_date")>
    <DataMember(Name:="ElevationCertificateDate", EmitDefaultValue:=False)>
    Private m_ElevationCertificateDate As InsDateTime

    <DataField("garage_highest_elevationgradetype_id")>
    <DataMember(Name:="GarageHighestElevationGradeTypeId", EmitDefaultValue:=False)>
    Private m_GarageHighestElevationGradeTypeId As Int32

    <DataField("elevation_midlevelentry_indicator")>
    <DataMember(Name:="ElevationMidlevelEntryIndicator", EmitDefaultValue:=False)>
    Private m_ElevationMidlevelEntryIndicator As Boolean

    <DataField("garage_hagtype_id")>
    <DataMember(Name:="GarageHAGTypeId", EmitDefaultValue:=False)>
    Private m_GarageHAGTypeId As Int32

    ''' <summary>
    ''' Elevations are Decimal, while ElevationDifference and the coverage amounts are Integer.
    ''' Converting a Decimal with CInt rounds halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    <DataField("base_flood_elevation")>
    <DataMember(Name:="BaseFloodElevation", EmitDefaultValue:=False)>
    Private m_BaseFloodElevation As [Decimal]

    <DataField("lowest_floor_elevation")>
    <DataMember(Name:="LowestFloorElevation", EmitDefaultValue:=False)>
    Private m_LowestFloorElevation As [Decimal]

    ''' <summary>
    ''' This value is stored as set. Nothing in this class derives it from BaseFloodElevation and
    ''' LowestFloorElevation, so it can disagree with them.
    ''' </summary>
    <DataField("elevation_difference")>
    <DataMember(Name:="ElevationDifference", EmitDefaultValue:=False)>
    Private m_ElevationDifference As Integer

    ''' <summary>
    ''' The amounts are whole numbers, so a Decimal amount such as 1500.75 cannot be held exactly;
    ''' converted with CInt, it becomes 1501.
    ''' </summary>
    <DataField("coverage_limit_deficit_amount")>
    <DataMember(Name:="CoverageLimitDeficitAmount", EmitDefaultValue:=False)>
    Private m_CoverageLimitDeficitAmount As Integer

    <DataField("primary_building_coverage_amount")>
    <DataMember(Name:="PrimaryBuildingCoverageAmount", EmitDefaultValue:=False)>
    Private m_PrimaryBuildingCoverageAmount As Integer

    <DataField("primary_contents_coverage_amount")>
    <DataMember(Name:="PrimaryContentsCoverageAmount", EmitDefaultValue:=False)>
    Private m_PrimaryContentsCoverageAmount As Integer

    ''' <summary>
    ''' Nothing in this class ties this flag to the elevation values, so a zero BaseFloodElevation
    ''' is kept whether the flag is True or False.
    ''' </summary>
    <DataField("is_flood_elevation_info_available")>
    <DataMember(Name:="IsFloodElevationInfoAvailable", EmitDefaultValue:=False)>
    Private m_IsFloodElevationInfoAvailable As Boolean

#End Region

    ''' <summary>
    ''' Only the unit number is created. DetailStatusCode stays 0, which the message omits, whereas
    ''' CommunityMapping starts at 1.
    ''' </summary>
    Public Sub New()
      ' UnitNum is assigned through the property, so the new IdValue passes through SetFieldValue
      ' under the ElevationNum name. LocationNum, PolicyId and every other field keep their type
      ' defaults.
      Me.UnitNum = New IdValue()
    End Sub

#Region " Properties "

    Public Property DetailStatusCode As Int32 Implements Interfaces.IInsPolicyDetailObject.DetailStatusCode
      Get
        Return Me.m_DetailStatusCode
      End Get
      Set
        ' Each setter here takes the implicit Value parameter of its Set block and passes it, with
        ' the member name and True, to the inherited SetFieldValue instead of assigning the field.
        Me.SetFieldValue(Me.m_DetailStatusCode, Value, "DetailStatusCode", True)
      End Set
    End Property

    ''' <summary>
    ''' UnitNum is the elevation_num column. The "ElevationNum" passed here must match
    ''' ParentUnitNumPropertyName and the DataMember name.
    ''' </summary>
    Public Property UnitNum As IdValue Implements IPDetObjWithUnitNum.UnitNum
      Get
        Return Me.m_ElevationNum
      End Get
      Set
        Me.SetFieldValue(Me.m_ElevationNum, Value, "ElevationNum", True)
      End Set
    End Property

    ''' <summary>
    ''' Shadows hides the base member rather than overriding it. Code holding an InsPolicyObject
    ''' reference reaches the base property, while interface calls and Elevation references come
    ''' here. This one writes m_PolicyId through SetFieldValue.
    ''' </summary>
    Public Shadows Property PolicyId As Integer Implements IInsPolicyObject.PolicyId
      Get
        Return Me.m_PolicyId
      End Get
      Set
        Me.SetFieldValue(Me.m_PolicyId, Value, "PolicyId", True)
      End Set
    End Property

    ''' <summary>
    ''' The same hiding applies here. This one writes m_PolicyImageNum through SetFieldValue.
    ''' </summary>
    Public Shadows Property PolicyImageNum As Integer Implements IInsPolicyObject.PolicyImageNum
      Get
        Return Me.m_PolicyImageNum
      End Get
      Set
        Me.SetFieldValue(Me.m_PolicyImageNum, Value, "PolicyImageNum", True)
      End Set
    End Property

    ''' <summary>
    ''' The body is empty and copies nothing, so the location, policy and image numbers have to be
    ''' set through their own properties.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
    End Sub

    ''' <summary>
    ''' Must match the member name that UnitNum passes to SetFieldValue.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
      Return "ElevationNum"
    End Function

    ''' <summary>
    ''' Must match the DataField on m_ElevationNum.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
      Return "elevation_num"
    End Function

    Public Property LocationNum As IdValue
      Get
        Return Me.m_LocationNum
      End Get
      Set
        Me.SetFieldValue(Me.m_LocationNum, Value, "LocationNum", True)
      End Set
    End Property


    ''' <summary>
    ''' The property name, the DataMember name and the name passed to SetFieldValue all read
    ''' ZoneCertificateeIndicator. Changing the DataMember name changes the element name in
    ''' messages.
    ''' </summary>
    Public Property ZoneCertificateeIndicator As Boolean
      Get
        Return Me.m_ZoneCertificateeIndicator
      End Get
      Set
        Me.SetFieldValue(Me.m_ZoneCertificateeIndicator, Value, "ZoneCertificateeIndicator", True)
      End Set
    End Property

    Public Property CertificateCodeIndicator As Boolean
      Get
        Return Me.m_CertificateCodeIndicator
      End Get
      Set
        Me.SetFieldValue(Me.m_CertificateCodeIndicator, Value, "CertificateCodeIndicator", True)
      End Set
    End Property

    Public Property ElevatedBuildingIndicator As Boolean
      Get
        Return Me.m_ElevatedBuildingIndicator
      End Get
      Set
        Me.SetFieldValue(Me.m_ElevatedBuildingIndicator, Value, "ElevatedBuildingIndicator", True)
      End Set
    End Property

    Public Property LowestAdjacentElevationGradeTypeId As Int32
      Get
        Return Me.m_LowestAdjacentElevationGradeTypeId
      End Get
      Set
        Me.SetFieldValue(Me.m_LowestAdjacentElevationGradeTypeId, Value, "LowestAdjacentElevationGradeTypeId", True)
      End Set
    End Property

    Public Property BuildingDiagramCodeTypeId As Int32
      Get
        Return Me.m_BuildingDiagramCodeTypeId
      End Get
      Set
        Me.SetFieldValue(Me.m_BuildingDiagramCodeTypeId, Value, "BuildingDiagramCodeTypeId", True)
      End Set
    End Property

    Public Property ElevationCertificateDate As InsDateTime
      Get
        Return Me.m_ElevationCertificateDate
      End Get
      Set
        Me.SetFieldValue(Me.m_ElevationCertificateDate, Value, "ElevationCertificateDate", True)
      End Set
    End Property

    Public Property GarageHighestElevationGradeTypeId As Int32
      Get
        Return Me.m_GarageHighestElevationGradeTypeId
      End Get
      Set
        Me.SetFieldValue(Me.m_GarageHighestElevationGradeTypeId, Value, "GarageHighestElevationGradeTypeId", True)
      End Set
    End Property

    Public Property ElevationMidlevelEntryIndicator As Boolean
      Get
        Return Me.m_ElevationMidlevelEntryIndicator
      End Get
      Set
        Me.SetFieldValue(Me.m_ElevationMidlevelEntryIndicator, Value, "ElevationMidlevelEntryIndicator", True)
      End Set
    End Property

    Public Property GarageHAGTypeId As Int32
      Get
        Return Me.m_GarageHAGTypeId
      End Get
      Set
        Me.SetFieldValue(Me.m_GarageHAGTypeId, Value, "GarageHAGTypeId", True)
      End Set
    End Property

    ''' <summary>
    ''' This is a Decimal, so a value such as 12.35 is held exactly, unlike the Integer
    ''' ElevationDifference.
    ''' </summary>
    Public Property BaseFloodElevation As [Decimal]
      Get
        Return Me.m_BaseFloodElevation
      End Get
      Set
        Me.SetFieldValue(Me.m_BaseFloodElevation, Value, "BaseFloodElevation", True)
      End Set
    End Property

    Public Property LowestFloorElevation As [Decimal]
      Get
        Return Me.m_LowestFloorElevation
      End Get
      Set
        Me.SetFieldValue(Me.m_LowestFloorElevation, Value, "LowestFloorElevation", True)
      End Set
    End Property

    Public Property ElevationDifference As Integer
      Get
        Return Me.m_ElevationDifference
      End Get
      Set
        ' Visual Basic names are case-insensitive, so the lowercase value here is the same
        ' implicit Set parameter that the other properties call Value.
        Me.SetFieldValue(Me.m_ElevationDifference, value, "ElevationDifference", True)
      End Set
    End Property

    Public Property CoverageLimitDeficitAmount As Integer
      Get
        Return Me.m_CoverageLimitDeficitAmount
      End Get
      Set
        Me.SetFieldValue(Me.m_CoverageLimitDeficitAmount, value, "CoverageLimitDeficitAmount", True)
      End Set
    End Property

    Public Property PrimaryBuildingCoverageAmount As Integer
      Get
        Return Me.m_PrimaryBuildingCoverageAmount
      End Get
      Set
        Me.SetFieldValue(Me.m_PrimaryBuildingCoverageAmount, value, "PrimaryBuildingCoverageAmount", True)
      End Set
    End Property

    Public Property PrimaryContentsCoverageAmount As Integer
      Get
        Return Me.m_PrimaryContentsCoverageAmount
      End Get
      Set
        Me.SetFieldValue(Me.m_PrimaryContentsCoverageAmount, value, "PrimaryContentsCoverageAmount", True)
      End Set
    End Property

    Public Property IsFloodElevationInfoAvailable As Boolean
      Get
        Return Me.m_IsFloodElevationInfoAvailable
      End Get
      Set
        Me.SetFieldValue(Me.m_IsFloodElevationInfoAvailable, Value, "IsFloodElevationInfoAvailable", True)
      End Set
    End Property

#End Region
  End Class

End Namespace
