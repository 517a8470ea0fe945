' Carries one set of hurricane mitigation data for a policy location as a serializable data
' contract whose fields also map to HurricaneMitigation table columns. Each value sits in a
' protected field tagged with a DataMember name and a DataField column. A public property of the
' same name reads that field directly but writes it only through the inherited SetFieldValue. The
' unit number is an IdValue that UnitNum creates on first read, and the two ParentUnit methods
' report its property and column names to IPDetObjWithUnitNum callers. With no declared
' constructor, a new instance starts with numbers at zero, flags False and the unit number
' Nothing.
Imports System
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects

Namespace Objects.Policy
#Region "HurricaneMitigation"
''' <summary>
''' DataContract fixes the XML namespace, so changing that string changes the serialized contract
''' for every reader. The DataTable attribute names the HurricaneMitigation table and then four
''' column names. Of those, location_num and hurricanemitigation_num are fields of this class, while
''' policy_id and policyimage_num are not declared in this class.
''' </summary>
<Serializable(), DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<Diamond.Common.Attributes.DataTable("Connection_Company", "HurricaneMitigation", "", "policy_id", "policyimage_num", "location_num", "hurricanemitigation_num")> _
Public Class HurricaneMitigation
	Inherits InsPolicyDetailTableObject
	Implements IPDetObjWithUnitNum
	Implements IPDetObjWithPackagePartNum

#Region "Member Variables"

    ''' <summary>
    ''' Every field follows one pattern: the DataMember name equals the public property name, and
    ''' the DataField string is the column. With EmitDefaultValue False, a default value is left out
    ''' of serialized output. So HurricaneConstructionTypeId = 0 writes no element, while 3 writes
    ''' one. A reader given no element leaves the field at 0, so the round trip still returns 0.
    ''' </summary>
    <DataMember(Name:="HurricaneConstructionTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneconstructiontype_id")> _
    Protected m_HurricaneConstructionTypeId As Integer

    <DataMember(Name:="HurricaneDeckTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanedecktype_id")> _
    Protected m_HurricaneDeckTypeId As Integer

    ''' <summary>
    ''' This is the only Double field; every other amount below is Decimal. Mixing the two needs a
    ''' conversion, and a Double holds a value such as 0.1 in binary floating point rather than
    ''' exactly as Decimal does.
    ''' </summary>
    <DataMember(Name:="HurricaneMitigationAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanemitigation_amount")> _
    Protected m_HurricaneMitigationAmount As Double

    <DataMember(Name:="HurricaneProtectionTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneprotectiontype_id")> _
    Protected m_HurricaneProtectionTypeId As Integer

    <DataMember(Name:="HurricaneWallConnectionTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewallconnectiontype_id")> _
    Protected m_HurricaneWallConnectionTypeId As Integer

    <DataMember(Name:="HurricaneWaterTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewatertype_id")> _
    Protected m_HurricaneWaterTypeId As Integer

    ''' <summary>
    ''' HurricaneInspectionTypeId has no Amount or Percent companion field, unlike most of the other
    ''' hurricane Id fields.
    ''' </summary>
    <DataMember(Name:="HurricaneInspectionTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneinspectiontype_id")> _
    Protected m_HurricaneInspectionTypeId As Integer

    <DataMember(Name:="HurricaneRoofTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanerooftype_id")> _
    Protected m_HurricaneRoofTypeId As Integer

    ''' <summary>
    ''' location_num also appears among the column names listed in the DataTable attribute,
    ''' alongside hurricanemitigation_num.
    ''' </summary>
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("location_num")> _
    Protected m_LocationNum As Integer

	''' <summary>
	''' This is the only reference-typed field. It stays Nothing until UnitNum's setter stores a
	''' value or its getter creates an empty IdValue. While it is Nothing, EmitDefaultValue False
	''' keeps it out of serialized output.
	''' </summary>
	<DataMember(Name:="HurricaneMitigationNum", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanemitigation_num")> _
	Protected m_HurricaneMitigationNum As IdValue

    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("packagepart_num")> _
    Protected m_PackagePartNum As Integer

    <DataMember(Name:="HurricaneMinimumLoadTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneminimumloadtype_id")> _
    Protected m_HurricaneMinimumLoadTypeId As Integer

    <DataMember(Name:="HurricaneWindSpeedTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewindspeedtype_id")> _
    Protected m_HurricaneWindSpeedTypeId As Integer

    <DataMember(Name:="HurricanePressureTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanepressuretype_id")> _
    Protected m_HurricanePressureTypeId As Integer

    <DataMember(Name:="HurricaneResistantTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneresistanttype_id")> _
    Protected m_HurricaneResistantTypeId As Integer

    <DataMember(Name:="DoorTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("doortype_id")> _
    Protected m_DoorTypeId As Integer

    <DataMember(Name:="WindowProtectionId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("windowprotection_id")> _
    Protected m_WindowProtectionId As Integer

    ''' <summary>
    ''' Eleven Decimal amount fields follow: WaterType, RoofType, ProtectionType,
    ''' WallConnectionType, DeckType, ConstructionType, MinimumLoadType, WindSpeedType,
    ''' ResistantType, PressureType and WindowProtection. The same eleven names recur in the Integer
    ''' percent fields, and each has a matching Id field above. HurricaneInspectionTypeId and
    ''' DoorTypeId have no such companions.
    ''' </summary>
    <DataMember(Name:="HurricaneWaterTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewatertype_amount")> _
    Protected m_HurricaneWaterTypeAmount As Decimal

    <DataMember(Name:="HurricaneRoofTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanerooftype_amount")> _
    Protected m_HurricaneRoofTypeAmount As Decimal

    <DataMember(Name:="HurricaneProtectionTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneprotectiontype_amount")> _
    Protected m_HurricaneProtectionTypeAmount As Decimal

    <DataMember(Name:="HurricaneWallConnectionTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewallconnectiontype_amount")> _
    Protected m_HurricaneWallConnectionTypeAmount As Decimal

    <DataMember(Name:="HurricaneDeckTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanedecktype_amount")> _
    Protected m_HurricaneDeckTypeAmount As Decimal

    <DataMember(Name:="HurricaneConstructionTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneconstructiontype_amount")> _
    Protected m_HurricaneConstructionTypeAmount As Decimal

    <DataMember(Name:="HurricaneMinimumLoadTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneminimumloadtype_amount")> _
    Protected m_HurricaneMinimumLoadTypeAmount As Decimal

    <DataMember(Name:="HurricaneWindSpeedTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewindspeedtype_amount")> _
    Protected m_HurricaneWindSpeedTypeAmount As Decimal

    <DataMember(Name:="HurricaneResistantTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneresistanttype_amount")> _
    Protected m_HurricaneResistantTypeAmount As Decimal

    <DataMember(Name:="HurricanePressureTypeAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanepressuretype_amount")> _
    Protected m_HurricanePressureTypeAmount As Decimal

    <DataMember(Name:="WindowProtectionAmount", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("windowprotection_amount")> _
    Protected m_WindowProtectionAmount As Decimal

    ''' <summary>
    ''' Percent fields are Integer, so only whole values are held. Assigning from a Double or
    ''' Decimal needs a conversion, and CInt rounds half to even, so 12.5 becomes 12 and 13.5
    ''' becomes 14. A zero percent is omitted from serialized output.
    ''' </summary>
    <DataMember(Name:="HurricaneWaterTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewatertype_percent")> _
    Protected m_HurricaneWaterTypePercent As Integer

    <DataMember(Name:="HurricaneRoofTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanerooftype_percent")> _
    Protected m_HurricaneRoofTypePercent As Integer

    <DataMember(Name:="HurricaneProtectionTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneprotectiontype_percent")> _
    Protected m_HurricaneProtectionTypePercent As Integer

    <DataMember(Name:="HurricaneWallConnectionTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewallconnectiontype_percent")> _
    Protected m_HurricaneWallConnectionTypePercent As Integer

    <DataMember(Name:="HurricaneDeckTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanedecktype_percent")> _
    Protected m_HurricaneDeckTypePercent As Integer

    <DataMember(Name:="HurricaneConstructionTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneconstructiontype_percent")> _
    Protected m_HurricaneConstructionTypePercent As Integer

    <DataMember(Name:="HurricaneMinimumLoadTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneminimumloadtype_percent")> _
    Protected m_HurricaneMinimumLoadTypePercent As Integer

    <DataMember(Name:="HurricaneWindSpeedTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanewindspeedtype_percent")> _
    Protected m_HurricaneWindSpeedTypePercent As Integer

    <DataMember(Name:="HurricaneResistantTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricaneresistanttype_percent")> _
    Protected m_HurricaneResistantTypePercent As Integer

    <DataMember(Name:="HurricanePressureTypePercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("hurricanepressuretype_percent")> _
    Protected m_HurricanePressureTypePercent As Integer

    <DataMember(Name:="WindowProtectionPercent", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("windowprotection_percent")> _
    Protected m_WindowProtectionPercent As Integer

    <DataMember(Name:="RoofTypeId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("rooftype_id")> _
    Protected m_RoofTypeId As Integer

    ''' <summary>
    ''' Boolean fields with EmitDefaultValue False are written only when True. A missing element
    ''' reads back as False, so False and absent cannot be told apart in the serialized form.
    ''' </summary>
    <DataMember(Name:="SecondaryWaterResistance", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("secondarywaterresistance")> _
    Protected m_SecondaryWaterResistance As Boolean

    <DataMember(Name:="TerritoryExposureId", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("territoryexposure_id")> _
    Protected m_TerritoryExposureId As Integer

    <DataMember(Name:="WindBorneDebrisRegion", EmitDefaultValue:=False), Diamond.Common.Attributes.DataField("windbornedebrisregion")> _
    Protected m_WindBorneDebrisRegion As Boolean

#End Region

#Region "Constructors"

#End Region

#Region "IUnitNumObject Implementation"

    ''' <summary>
    ''' Reports "HurricaneMitigationNum", which is the DataMember name of m_HurricaneMitigationNum
    ''' and the name UnitNum passes to SetFieldValue. It is not the name of the UnitNum property
    ''' itself. These three strings agree, so renaming only one of them puts them out of step.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "HurricaneMitigationNum"
	End Function

    ''' <summary>
    ''' Returns the DataField column of m_HurricaneMitigationNum, which is also the last column name
    ''' in the DataTable attribute. The names returned by these two methods therefore describe the
    ''' same stored value.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "hurricanemitigation_num"
    End Function

    ''' <summary>
    ''' Does not read parentDatas, so a call leaves every field unchanged, including the location
    ''' and unit numbers, whether it gets a filled array, an empty one or Nothing.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
    End Sub

#End Region

#Region "Exposed Methods"

    ''' <summary>
    ''' Every property below has this shape: the setter hands the backing field, the new value and
    ''' the property's own name to the inherited SetFieldValue, and the getter returns the field as
    ''' is. Subclass code that assigns an m_ field directly does not go through SetFieldValue for
    ''' that write.
    ''' </summary>
    Public Property HurricaneConstructionTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneConstructionTypeId, value, "HurricaneConstructionTypeId")
        End Set
        Get
            Return Me.m_HurricaneConstructionTypeId
        End Get
    End Property

    Public Property HurricaneDeckTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneDeckTypeId, value, "HurricaneDeckTypeId")
        End Set
        Get
            Return Me.m_HurricaneDeckTypeId
        End Get
    End Property

    ''' <summary>
    ''' The setter and getter are typed Double to match the field, so callers holding Decimal
    ''' amounts from the properties below must convert before assigning here.
    ''' </summary>
    Public Property HurricaneMitigationAmount As Double
        Set(value As Double)
            Me.SetFieldValue(Of Double)(Me.m_HurricaneMitigationAmount, value, "HurricaneMitigationAmount")
        End Set
        Get
            Return Me.m_HurricaneMitigationAmount
        End Get
    End Property

    Public Property HurricaneProtectionTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneProtectionTypeId, value, "HurricaneProtectionTypeId")
        End Set
        Get
            Return Me.m_HurricaneProtectionTypeId
        End Get
    End Property

    Public Property HurricaneWallConnectionTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneWallConnectionTypeId, value, "HurricaneWallConnectionTypeId")
        End Set
        Get
            Return Me.m_HurricaneWallConnectionTypeId
        End Get
    End Property

    Public Property HurricaneWaterTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneWaterTypeId, value, "HurricaneWaterTypeId")
        End Set
        Get
            Return Me.m_HurricaneWaterTypeId
        End Get
    End Property

    Public Property HurricaneInspectionTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneInspectionTypeId, value, "HurricaneInspectionTypeId")
        End Set
        Get
            Return Me.m_HurricaneInspectionTypeId
        End Get
    End Property

    Public Property HurricaneRoofTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneRoofTypeId, value, "HurricaneRoofTypeId")
        End Set
        Get
            Return Me.m_HurricaneRoofTypeId
        End Get
    End Property

    ''' <summary>
    ''' There is no range check here, so any Integer, including zero or a negative, reaches
    ''' SetFieldValue unchanged.
    ''' </summary>
    Public Property LocationNum As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_LocationNum, value, "LocationNum")
        End Set
        Get
            Return Me.m_LocationNum
        End Get
    End Property

    ''' <summary>
    ''' Implements UnitNum of IObjWithUnitNum but stores into m_HurricaneMitigationNum. The
    ''' serialized and column names for the unit number are therefore HurricaneMitigationNum and
    ''' hurricanemitigation_num, not UnitNum.
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Set(value As IdValue)
			' Passes "HurricaneMitigationNum" rather than "UnitNum" as the name, which matches
			' ParentUnitNumPropertyName. Assigning Nothing is accepted, and the next read replaces
			' it with a new empty IdValue.
			Me.SetFieldValue(Of IdValue)(Me.m_HurricaneMitigationNum, value, "HurricaneMitigationNum")
		End Set
        Get
			' Creates an empty IdValue on demand, so callers never receive Nothing. The creation
			' assigns the field directly rather than through SetFieldValue, so a plain read
			' changes state. An instance that is read before serialization carries a non-null
			' IdValue, which EmitDefaultValue False no longer omits.
			If Me.m_HurricaneMitigationNum Is Nothing Then
				Me.m_HurricaneMitigationNum = New IdValue()
			End If
			Return Me.m_HurricaneMitigationNum
		End Get
	End Property

    ''' <summary>
    ''' Implements the PackagePartNum member of IPDetObjWithPackagePartNum. Unlike UnitNum, the name
    ''' passed to SetFieldValue matches the property name.
    ''' </summary>
    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, value, "PackagePartNum")
        End Set
        Get
            Return Me.m_PackagePartNum
        End Get
    End Property

    ''' <summary>
    ''' This is the only Overridable property in the class, so a derived type can replace how
    ''' HurricaneMinimumLoadTypeId is read or written. Code that must reach the stored value itself
    ''' should use m_HurricaneMinimumLoadTypeId.
    ''' </summary>
    Public Overridable Property HurricaneMinimumLoadTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneMinimumLoadTypeId, value, "HurricaneMinimumLoadTypeId")
        End Set
        Get
            Return Me.m_HurricaneMinimumLoadTypeId
        End Get
    End Property

    Public Property HurricaneWindSpeedTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneWindSpeedTypeId, value, "HurricaneWindSpeedTypeId")
        End Set
        Get
            Return Me.m_HurricaneWindSpeedTypeId
        End Get
    End Property

    Public Property HurricanePressureTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricanePressureTypeId, value, "HurricanePressureTypeId")
        End Set
        Get
            Return Me.m_HurricanePressureTypeId
        End Get
    End Property

    Public Property HurricaneResistantTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneResistantTypeId, value, "HurricaneResistantTypeId")
        End Set
        Get
            Return Me.m_HurricaneResistantTypeId
        End Get
    End Property

    ''' <summary>
    ''' DoorTypeId and HurricaneInspectionTypeId are the two Id properties with no Amount or Percent
    ''' counterpart.
    ''' </summary>
    Public Property DoorTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_DoorTypeId, value, "DoorTypeId")
        End Set
        Get
            Return Me.m_DoorTypeId
        End Get
    End Property

    ''' <summary>
    ''' WindowProtectionId, WindowProtectionAmount and WindowProtectionPercent form one of the
    ''' eleven Id, Amount and Percent triples, even though they lack the Hurricane prefix that the
    ''' other triples carry.
    ''' </summary>
    Public Property WindowProtectionId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_WindowProtectionId, value, "WindowProtectionId")
        End Set
        Get
            Return Me.m_WindowProtectionId
        End Get
    End Property

    ''' <summary>
    ''' Amount properties are Decimal, so a value such as 0.1 is held exactly. A Decimal 0 is
    ''' omitted from serialized output, just like an Integer 0.
    ''' </summary>
    Public Property HurricaneWaterTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneWaterTypeAmount, value, "HurricaneWaterTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneWaterTypeAmount
        End Get
    End Property

    Public Property HurricaneRoofTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneRoofTypeAmount, value, "HurricaneRoofTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneRoofTypeAmount
        End Get
    End Property

    Public Property HurricaneProtectionTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneProtectionTypeAmount, value, "HurricaneProtectionTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneProtectionTypeAmount
        End Get
    End Property

    Public Property HurricaneWallConnectionTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneWallConnectionTypeAmount, value, "HurricaneWallConnectionTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneWallConnectionTypeAmount
        End Get
    End Property

    Public Property HurricaneDeckTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneDeckTypeAmount, value, "HurricaneDeckTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneDeckTypeAmount
        End Get
    End Property

    Public Property HurricaneConstructionTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneConstructionTypeAmount, value, "HurricaneConstructionTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneConstructionTypeAmount
        End Get
    End Property

    Public Property HurricaneMinimumLoadTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneMinimumLoadTypeAmount, value, "HurricaneMinimumLoadTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneMinimumLoadTypeAmount
        End Get
    End Property

    Public Property HurricaneWindSpeedTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneWindSpeedTypeAmount, value, "HurricaneWindSpeedTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneWindSpeedTypeAmount
        End Get
    End Property

    Public Property HurricaneResistantTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricaneResistantTypeAmount, value, "HurricaneResistantTypeAmount")
        End Set
        Get
            Return Me.m_HurricaneResistantTypeAmount
        End Get
    End Property

    Public Property HurricanePressureTypeAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_HurricanePressureTypeAmount, value, "HurricanePressureTypeAmount")
        End Set
        Get
            Return Me.m_HurricanePressureTypeAmount
        End Get
    End Property

    Public Property WindowProtectionAmount As Decimal
        Set(value As Decimal)
            Me.SetFieldValue(Of Decimal)(Me.m_WindowProtectionAmount, value, "WindowProtectionAmount")
        End Set
        Get
            Return Me.m_WindowProtectionAmount
        End Get
    End Property

    ''' <summary>
    ''' Percent properties accept any Integer. Nothing here limits them to 0 through 100 or ties
    ''' them to the matching Amount, so 150 or -5 is stored as given.
    ''' </summary>
    Public Property HurricaneWaterTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneWaterTypePercent, value, "HurricaneWaterTypePercent")
        End Set
        Get
            Return Me.m_HurricaneWaterTypePercent
        End Get
    End Property

    Public Property HurricaneRoofTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneRoofTypePercent, value, "HurricaneRoofTypePercent")
        End Set
        Get
            Return Me.m_HurricaneRoofTypePercent
        End Get
    End Property

    Public Property HurricaneProtectionTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneProtectionTypePercent, value, "HurricaneProtectionTypePercent")
        End Set
        Get
            Return Me.m_HurricaneProtectionTypePercent
        End Get
    End Property

    Public Property HurricaneWallConnectionTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneWallConnectionTypePercent, value, "HurricaneWallConnectionTypePercent")
        End Set
        Get
            Return Me.m_HurricaneWallConnectionTypePercent
        End Get
    End Property

    Public Property HurricaneDeckTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneDeckTypePercent, value, "HurricaneDeckTypePercent")
        End Set
        Get
            Return Me.m_HurricaneDeckTypePercent
        End Get
    End Property

    Public Property HurricaneConstructionTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneConstructionTypePercent, value, "HurricaneConstructionTypePercent")
        End Set
        Get
            Return Me.m_HurricaneConstructionTypePercent
        End Get
    End Property

    Public Property HurricaneMinimumLoadTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneMinimumLoadTypePercent, value, "HurricaneMinimumLoadTypePercent")
        End Set
        Get
            Return Me.m_HurricaneMinimumLoadTypePercent
        End Get
    End Property

    Public Property HurricaneWindSpeedTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneWindSpeedTypePercent, value, "HurricaneWindSpeedTypePercent")
        End Set
        Get
            Return Me.m_HurricaneWindSpeedTypePercent
        End Get
    End Property

    Public Property HurricaneResistantTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricaneResistantTypePercent, value, "HurricaneResistantTypePercent")
        End Set
        Get
            Return Me.m_HurricaneResistantTypePercent
        End Get
    End Property

    Public Property HurricanePressureTypePercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_HurricanePressureTypePercent, value, "HurricanePressureTypePercent")
        End Set
        Get
            Return Me.m_HurricanePressureTypePercent
        End Get
    End Property

    Public Property WindowProtectionPercent As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_WindowProtectionPercent, value, "WindowProtectionPercent")
        End Set
        Get
            Return Me.m_WindowProtectionPercent
        End Get
    End Property

    ''' <summary>
    ''' RoofTypeId is independent of HurricaneRoofTypeId: each has its own field, DataMember name
    ''' and column, rooftype_id versus hurricanerooftype_id. Setting one leaves the other unchanged.
    ''' </summary>
    Public Property RoofTypeId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_RoofTypeId, value, "RoofTypeId")
        End Set
        Get
            Return Me.m_RoofTypeId
        End Get
    End Property

    ''' <summary>
    ''' Assigning False still goes through SetFieldValue like any other write, but the False value
    ''' itself will not appear in serialized output.
    ''' </summary>
    Public Property SecondaryWaterResistance As Boolean
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_SecondaryWaterResistance, value, "SecondaryWaterResistance")
        End Set
        Get
            Return Me.m_SecondaryWaterResistance
        End Get
    End Property

    Public Property TerritoryExposureId As Integer
        Set(value As Integer)
            Me.SetFieldValue(Of Integer)(Me.m_TerritoryExposureId, value, "TerritoryExposureId")
        End Set
        Get
            Return Me.m_TerritoryExposureId
        End Get
    End Property

    ''' <summary>
    ''' This is the last mapped value. A new property added after it needs its own field with a
    ''' DataMember attribute, or the data contract serializer skips it. It also needs a DataField
    ''' attribute and a setter that calls SetFieldValue with the matching name, to follow the same
    ''' pattern.
    ''' </summary>
    Public Property WindBorneDebrisRegion As Boolean
        Set(value As Boolean)
            Me.SetFieldValue(Of Boolean)(Me.m_WindBorneDebrisRegion, value, "WindBorneDebrisRegion")
        End Set
        Get
            Return Me.m_WindBorneDebrisRegion
        End Get
    End Property

#End Region

End Class
#End Region
End Namespace
