' Holds one unscheduled farm personal property item of a policy image, stored in the
' UnscheduledFarmPersonalProperty table. It carries a package part number, description, theft
' flag, a main coverage, an earthquake coverage, peak-season coverages and exclusions. The two
' interfaces expose its unit number, coverages and parent key names. Single values map to columns,
' while the coverages and collections are registered in Children, and the exclusions also carry a
' LinkTable mapping. Getters create missing objects on first read.
Imports Diamond.Common.Attributes
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  <KnownType(GetType(Exclusion))> _
  <DataTable("Connection_Company", "UnscheduledFarmPersonalProperty", "", New String() {"policy_id", "policyimage_num", "unscheduledfarmpersonalproperty_num"})> _
  <DataLoader("Connection_Company", "UnscheduledFarmPersonalProperty")> _
  Partial Public Class UnscheduledPersonalPropertyCoverage
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithCoverageWithPeakSeasonAndEQ
    Implements IPDetObjWithPackagePartNum

#Region "Member Variables"

    ''' <summary>
    ''' Exposed through UnitNum, but the name used for it on the wire, in SetFieldValue and by
    ''' ParentUnitNumPropertyName is UnscheduledFarmPersonalPropertyNum.
    ''' </summary>
    <DataField("unscheduledfarmpersonalproperty_num")> _
    <DataMember(Name:="UnscheduledFarmPersonalPropertyNum", EmitDefaultValue:=False)> _
     Protected m_UnscheduledFarmPersonalPropertyNum As IdValue

    <DataField("packagepart_num")> _
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer

    <DataField("dscr")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String = String.Empty

    <DataField("include_theft")> _
    <DataMember(Name:="IncludeTheft", EmitDefaultValue:=False)> _
    Protected m_IncludeTheft As Boolean

    ''' <summary>
    ''' The coverage fields and collections below have a DataMember but no DataField, so they are
    ''' serialized but are not columns of this table; Children registers them instead.
    ''' </summary>
    <DataMember(Name:="Coverage", EmitDefaultValue:=False)> _
    Protected m_Coverage As Coverage

    <DataMember(Name:="EarthquakeCoverage", EmitDefaultValue:=False)> _
    Protected m_EarthquakeCoverage As Coverage

    <NonSerialized()> _
    Private m_Children As Children(Of UnscheduledPersonalPropertyCoverage)
    <DataMember(Name:="Exclusions", EmitDefaultValue:=False)>
    Protected m_Exclusions As InsCollection(Of Exclusion)
    <DataMember(Name:="PeakSeasonCoverages", EmitDefaultValue:=False)>
    Protected m_PeakSeasonCoverages As InsCollection(Of Coverage)
#End Region

#Region "Contruction"
    Sub New()
    End Sub
#End Region

#Region "Properties"

    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.ParentUnitNumPropertyName
      ' Returns the name that UnitNum's setter passes to SetFieldValue, not the property name
      ' UnitNum itself.
      Return "UnscheduledFarmPersonalPropertyNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.ParentUnitNumFieldName
      ' Matches the DataField column of the unit number and the third key column in the DataTable
      ' attribute.
      Return "unscheduledfarmpersonalproperty_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.SetParentNums
    End Sub

    Public Property UnitNum() As IdValue Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.UnitNum
      Get
        If m_UnscheduledFarmPersonalPropertyNum Is Nothing Then
          m_UnscheduledFarmPersonalPropertyNum = New IdValue
        End If
        Return m_UnscheduledFarmPersonalPropertyNum
      End Get
      Set(value As IdValue)
        Me.SetFieldValue(Of IdValue)(m_UnscheduledFarmPersonalPropertyNum, value, "UnscheduledFarmPersonalPropertyNum", True)
      End Set
    End Property

    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
      Get
        Return m_PackagePartNum
      End Get
      Set(value As Integer)
        Me.SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
      End Set
    End Property

    Public Property Description() As String
      Get
        Return m_Description
      End Get
      Set(value As String)
        Me.SetFieldValue(Of String)(m_Description, value, "Description", True)
      End Set
    End Property

    Public Property IncludeTheft As Boolean
      Get
        Return m_IncludeTheft
      End Get
      Set(value As Boolean)
        Me.SetFieldValue(Of Boolean)(m_IncludeTheft, value, "IncludeTheft", True)
      End Set
    End Property

    Public Property Coverage() As Coverage Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.Coverage
      Get
        If m_Coverage Is Nothing Then
          m_Coverage = New Coverage
          ' Resets the change state of the placeholder Coverage created by this getter, which the
          ' IdValue and collection getters here do not do.
          m_Coverage.ResetIsChanged()
        End If
        Return m_Coverage
      End Get
      Set(value As Coverage)
        ' Child values pass False as the last SetFieldValue argument, where the scalar properties
        ' above pass True.
        Me.SetFieldValue(Of Coverage)(m_Coverage, value, "Coverage", False)
      End Set
    End Property

    Public ReadOnly Property CoverageCodeId As Integer Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.CoverageCodeId
      Get
        ' Reads the Coverage property rather than the field, so asking for CoverageCodeId creates
        ' an empty Coverage if none exists yet.
        If Coverage IsNot Nothing Then
          Return Coverage.CoverageCodeId
        Else
          Return 0
        End If
      End Get
    End Property

    Public Property EarthquakeCoverage() As Coverage Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.EarthquakeCoverage
      Get
        If m_EarthquakeCoverage Is Nothing Then
          m_EarthquakeCoverage = New Coverage
          m_EarthquakeCoverage.ResetIsChanged()
        End If
        Return m_EarthquakeCoverage
      End Get
      Set(value As Coverage)
        Me.SetFieldValue(Of Coverage)(m_EarthquakeCoverage, value, "EarthquakeCoverage", False)
      End Set
    End Property

    ''' <summary>
    ''' Exclusions
    ''' </summary>
    <LinkTable("UnscheduledFarmPersonalPropertyExclusionLink", New String() {"policy_id", "policyimage_num", "unscheduledfarmpersonalproperty_num", "exclusion_num"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "last_modified_date", "packagepart_num"})>
    Public Property Exclusions As InsCollection(Of Exclusion)
      Get
        ' Created on first read so it never returns Nothing.
        If m_Exclusions Is Nothing Then
          m_Exclusions = New InsCollection(Of Exclusion)
        End If
        Return m_Exclusions
      End Get
      Set(value As InsCollection(Of Exclusion))
        ' The LinkTable attribute names UnscheduledFarmPersonalPropertyExclusionLink with the key
        ' columns policy_id, policyimage_num, unscheduledfarmpersonalproperty_num and
        ' exclusion_num, plus extra columns such as packagepart_num; assignment replaces the whole
        ' collection through SetFieldValue.
        Me.SetFieldValue(Of InsCollection(Of Exclusion))(m_Exclusions, value, "Exclusions", False)
      End Set
    End Property

    Public Property PeakSeasonCoverages As InsCollection(Of Coverage) Implements IPDetObjWithCoverageWithPeakSeasonAndEQ.PeakSeasonCoverages
      Get
        If m_PeakSeasonCoverages Is Nothing Then
          ' Created on first read like Exclusions, so callers can add peak-season coverages
          ' without a Nothing check.
          m_PeakSeasonCoverages = New InsCollection(Of Coverage)
        End If
        Return m_PeakSeasonCoverages
      End Get
      Set(Value As InsCollection(Of Coverage))
        Me.SetFieldValue(Of InsCollection(Of Coverage))(m_PeakSeasonCoverages, Value, "PeakSeasonCoverages", False)
      End Set
    End Property

#End Region

#Region "Children"
    ''' <summary> 
    ''' Children
    ''' </summary> 
    Public Overrides ReadOnly Property Children() As Children
      Get
        ' Built once and cached; the field is NonSerialized, so a deserialized instance rebuilds
        ' it here on first access.
        If m_Children Is Nothing Then
          ' Hands the base class's Children to the new list, then registers four entries:
          ' Coverage, EarthquakeCoverage, Exclusions and PeakSeasonCoverages, each with a getter
          ' and a setter lambda over the public property.
          m_Children = New Children(Of UnscheduledPersonalPropertyCoverage)(MyBase.Children)
          ' Each getter lambda goes through the lazy property getter, so reading a child through
          ' this list creates an empty Coverage or collection when the field is Nothing.
          m_Children.Add(Of Coverage)("Coverage", Function(x As UnscheduledPersonalPropertyCoverage) x.Coverage, Sub(x As UnscheduledPersonalPropertyCoverage, y As Coverage) x.Coverage = y)
          m_Children.Add(Of Coverage)("EarthquakeCoverage", Function(x As UnscheduledPersonalPropertyCoverage) x.EarthquakeCoverage, Sub(x As UnscheduledPersonalPropertyCoverage, y As Coverage) x.EarthquakeCoverage = y)
          m_Children.Add(Of InsCollection(Of Exclusion))("Exclusions", Function(x As UnscheduledPersonalPropertyCoverage) x.Exclusions, Sub(x As UnscheduledPersonalPropertyCoverage, y As InsCollection(Of Exclusion)) x.Exclusions = y)
          m_Children.Add(Of InsCollection(Of Coverage))("PeakSeasonCoverages", Function(x As UnscheduledPersonalPropertyCoverage) x.PeakSeasonCoverages, Sub(x As UnscheduledPersonalPropertyCoverage, y As InsCollection(Of Coverage)) x.PeakSeasonCoverages = y)
        End If
        Return m_Children
      End Get
    End Property
#End Region

#Region "Callbacks"

    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)
      ' Blank or whitespace-only Description becomes Nothing so EmitDefaultValue False leaves it
      ' out; for example " " is written with no Description member.
      If String.IsNullOrWhiteSpace(m_Description) Then
        m_Description = Nothing
      End If
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)
      ' Puts String.Empty back after writing, so a whitespace-only Description is left as
      ' String.Empty on the live object.
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)
      ' Restores String.Empty when Description was absent from the input, since deserialization
      ' skips the field initializer.
      If m_Description Is Nothing Then
        m_Description = String.Empty
      End If
    End Sub

#End Region

  End Class
End Namespace
