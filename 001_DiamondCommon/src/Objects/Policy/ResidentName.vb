' Holds one resident name row of a location, keyed by policy, image, location and resident
' numbers, with the resident number also serving as the unit number. Setters pass their values to
' SetFieldValue, the IdValue getters create an empty value on first read so callers never see
' Nothing, and the Name object travels in messages as a child listed in Children rather than as a
' table column.
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

#Region "Location - ResidentName"
  <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataLoader("Connection_Company", "LocationResidentNameLink")>
  <Attributes.DataTable("Connection_Company", "LocationResidentNameLink", "", "policy_id", "policyimage_num", "location_num", "resident_num")>
  Public Class ResidentName : Inherits InsPolicyDetailTableObject : Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

#Region "Fields"
    ''' <summary>
    ''' resident_num is both the last key column in the DataTable attribute and the value behind
    ''' UnitNum, so setting UnitNum writes this row's key column.
    ''' </summary>
    <DataField("resident_num")> <DataMember(Name:="ResidentNum", EmitDefaultValue:=False)> Protected m_ResidentNum As IdValue
    <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As IdValue
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
    <DataField("name_id")> <DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As IdValue
    ''' <summary>
    ''' Has no DataField, so Name is not read from or written to a column of
    ''' LocationResidentNameLink; only NameId is. Name is reached through the "Name" entry of
    ''' Children.
    ''' </summary>
    <DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As Name
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the same property name that the UnitNum setter passes to SetFieldValue, and pairs
    ''' with ParentUnitNumFieldName for the matching column.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
      Return "ResidentNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
      Return "resident_num"
    End Function

    Public Sub SetParentNums(parentDatas As ParentData()) Implements IPDetObjWithUnitNum.SetParentNums
      Throw New NotImplementedException()
    End Sub
    Public Overridable Property UnitNum As Diamond.Common.Objects.IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
      Get
        ' Lazy creation assigns the field directly instead of going through SetFieldValue, so the
        ' first read makes an empty IdValue without calling the setter.
        If Me.m_ResidentNum Is Nothing Then
          Me.m_ResidentNum = New IdValue()
        End If
        Return Me.m_ResidentNum
      End Get
      Set(ByVal Value As IdValue)
        MyBase.SetFieldValue(Of IdValue)(Me.m_ResidentNum, Value, "ResidentNum", True)
      End Set
    End Property
    Public Overridable Property LocationNum As IdValue
      Get
        If Me.m_LocationNum Is Nothing Then Me.m_LocationNum = New IdValue
        Return Me.m_LocationNum
      End Get
      Set(value As IdValue)
        SetFieldValue(Of IdValue)(Me.m_LocationNum, value, "LocationNum", True)
      End Set
    End Property
    Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
      Get
        Return Me.m_PackagePartNum
      End Get
      Set(ByVal Value As Integer)
        MyBase.SetFieldValue(Of Integer)(Me.m_PackagePartNum, Value, "PackagePartNum", True)
      End Set
    End Property
    Public Property NameId As Diamond.Common.Objects.IdValue
      Get
        If Me.m_NameId Is Nothing Then
          Me.m_NameId = New IdValue()
        End If
        Return Me.m_NameId
      End Get
      Set(ByVal Value As IdValue)
        MyBase.SetFieldValue(Of IdValue)(Me.m_NameId, Value, "NameId", True)
      End Set
    End Property

    Public Property Name As Diamond.Common.Objects.Name
      Get
        Return Me.m_Name
      End Get
      Set(ByVal Value As Name)
        MyBase.SetFieldValue(Of Name)(Me.m_Name, Value, "Name", True)
      End Set
    End Property

#End Region

#Region "Children"
    ''' <summary>
    ''' The field is not serialized and is built on first use, so after a binary deserialization the
    ''' getter rebuilds it from MyBase.Children.
    ''' </summary>
    <NonSerialized> Private m_Children As Children(Of ResidentName)
    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          m_Children = New Children(Of ResidentName)(MyBase.Children)
          ' Registers Name with getter and setter lambdas, so code that walks Children can read
          ' and replace the Name child of any ResidentName.
          m_Children.Add("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

  End Class
#End Region

End Namespace
