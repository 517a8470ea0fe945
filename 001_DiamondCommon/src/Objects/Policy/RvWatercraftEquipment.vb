' Holds one piece of equipment on an RV or watercraft of a location, keyed by policy, image,
' location, RV/watercraft and equipment numbers, with its own coverages. Scalar values go through
' SetFieldValue. The coverage collection is stored in RVWatercraftEquipmentCoverageLink and is
' reached through Children. Three serialization callbacks keep the four text fields non-null in
' memory while leaving blank ones out of serialized messages.
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

#Region "Location - RVWatercraft - RVWatercraftEquipment"
  <Serializable>
  <KnownType(GetType(Coverage))>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <Attributes.DataTable("Connection_Company", "RvWatercraftEquipment", "", "policy_id", "policyimage_num", "location_num", "rvwatercraft_num", "rvwatercraftequipment_num")>
  <Attributes.DataFieldMissing("added_date")>
  Partial Public Class RvWatercraftEquipment : Inherits InsPolicyDetailTableObject : Implements IPDetObjWithUnitNum, IPDetObjWithPackagePartNum
    ''' <summary>
    ''' Backs UnitNum. rvwatercraftequipment_num is the last key column in the DataTable attribute,
    ''' so this number identifies the equipment within its RV or watercraft.
    ''' </summary>
    <DataField("rvwatercraftequipment_num")> <DataMember(Name:="RVWatercraftEquipmentNum", EmitDefaultValue:=False)> Protected m_RVWatercraftEquipmentNum As IdValue
    <DataField("rvwatercraft_num")> <DataMember(Name:="RVWatercraftNum", EmitDefaultValue:=False)> Protected m_RVWatercraftNum As IdValue
    <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Private m_LocationNum As IdValue
    <DataField("year")> <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
    ''' <summary>
    ''' The string fields start as String.Empty, so their getters never return Nothing on a new
    ''' object. The callbacks at the end of the class keep this true after serialization.
    ''' </summary>
    <DataField("manufacturer")> <DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> Protected m_Manufacturer As String = String.Empty
    <DataField("model")> <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty
    <DataField("serial_number")> <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> Protected m_SerialNumber As String = String.Empty
    <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
    ''' <summary>
    ''' PresentValue and Year default to 0. With EmitDefaultValue False, a 0 is left out of
    ''' serialized output and still reads back as 0, so these fields need no callback.
    ''' </summary>
    <DataField("present_value")> <DataMember(Name:="PresentValue", EmitDefaultValue:=False)> Protected m_PresentValue As Decimal
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer

    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
      Return "RvWatercraftEquipmentNum"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
      Return "rvwatercraftequipment_num"
    End Function

    Public Sub SetParentNums(parentDatas As ParentData()) Implements IPDetObjWithUnitNum.SetParentNums
      Throw New NotImplementedException()
    End Sub

    Public Property UnitNum As Diamond.Common.Objects.IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
      Get
        ' Reading UnitNum on a new object creates and stores an empty IdValue, so callers can set
        ' its members without a null check.
        If Me.m_RVWatercraftEquipmentNum Is Nothing Then
          Me.m_RVWatercraftEquipmentNum = New IdValue()
        End If
        Return Me.m_RVWatercraftEquipmentNum
      End Get
      Set(ByVal Value As IdValue)
        MyBase.SetFieldValue(Of IdValue)(Me.m_RVWatercraftEquipmentNum, Value, "RVWatercraftEquipmentNum", True)
      End Set
    End Property

    Public Property RVWatercraftNum As Diamond.Common.Objects.IdValue
      Get
        If Me.m_RVWatercraftNum Is Nothing Then
          Me.m_RVWatercraftNum = New IdValue()
        End If
        Return Me.m_RVWatercraftNum
      End Get
      Set(ByVal Value As IdValue)
        MyBase.SetFieldValue(Of IdValue)(Me.m_RVWatercraftNum, Value, "RVWatercraftNum", True)
      End Set
    End Property

    ''' <summary>
    ''' LocationNum uses the same lazy pattern. Its backing field is Private while the other key
    ''' fields are Protected, so subclasses reach it only through this property.
    ''' </summary>
    Public Property LocationNum As IdValue
      Get
        If Me.m_LocationNum Is Nothing Then Me.m_LocationNum = New IdValue
        Return Me.m_LocationNum
      End Get
      Set(value As IdValue)
        SetFieldValue(Of IdValue)(Me.m_LocationNum, value, "LocationNum", True)
      End Set
    End Property

    Public Property Year As Integer
      Get
        Return Me.m_Year

      End Get
      Set(ByVal Value As Integer)
        MyBase.SetFieldValue(Of Integer)(Me.m_Year, Value, "Year", True)
      End Set
    End Property

    Public Property Manufacturer As String
      Get
        Return Me.m_Manufacturer
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_Manufacturer, Value, "Manufacturer", True)
      End Set
    End Property

    Public Property Model As String
      Get
        Return Me.m_Model
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_Model, Value, "Model", True)
      End Set
    End Property

    Public Property SerialNumber As String
      Get
        Return Me.m_SerialNumber
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_SerialNumber, Value, "SerialNumber", True)
      End Set
    End Property

    Public Property Description As String
      Get
        Return Me.m_Description
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_Description, Value, "Description", True)
      End Set
    End Property

    Public Property PresentValue As Decimal
      Get
        Return Me.m_PresentValue
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_PresentValue, Value, "PresentValue", True)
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

    ''' <summary>
    ''' The collection of Coverages for the equipment.
    ''' </summary>
    <LinkTable("RVWatercraftEquipmentCoverageLink", New String() {"policy_id", "policyimage_num", "location_num", "rvwatercraft_num", "rvwatercraftequipment_num", "coverage_num"}, New String() {"coveragecode_id", "detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
    <CoverageExposure(Common.Enums.CoverageExposureID.RVWatercraftEquipment)>
    Public Property Coverages As InsCollection(Of Coverage)
      Get
        ' Creates an empty collection on demand, so callers can add coverages without checking for
        ' Nothing.
        If m_Coverages Is Nothing Then
          m_Coverages = New InsCollection(Of Coverage)()
        End If
        Return Me.m_Coverages
      End Get
      Set(value As InsCollection(Of Coverage))
        ' Unlike the scalar setters in this class, this passes False as the last argument of
        ' SetFieldValue. The Address setter of SafeDepositBox does the same for its child object.
        MyBase.SetFieldValue(Of InsCollection(Of Coverage))(Me.m_Coverages, value, "Coverages", False)
      End Set
    End Property


    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          ' Built once per instance from the base Children and then extended with the Coverages
          ' accessor pair, so code that walks Children reaches each coverage of the equipment.
          m_Children = New Children(Of RvWatercraftEquipment)(MyBase.Children)
          m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
        End If
        Return m_Children
      End Get
    End Property
    <NonSerialized> Private m_Children As Children(Of RvWatercraftEquipment)
    ''' <summary>
    ''' m_Coverages has a DataMember but no DataField. It travels in messages, while its rows live
    ''' in the link table named on Coverages.
    ''' </summary>
    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of Coverage)
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Blank or whitespace-only text is set to Nothing just before writing. With EmitDefaultValue
      ' False, that member is then omitted from the output.
      If String.IsNullOrWhiteSpace(Me.m_Manufacturer) Then Me.m_Manufacturer = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Model) Then Me.m_Model = Nothing
      If String.IsNullOrWhiteSpace(Me.m_SerialNumber) Then Me.m_SerialNumber = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Runs after writing and restores String.Empty. For example, a Model of "  " is written as
      ' absent and is left as "" in memory, not as its original spaces.
      If Me.m_Manufacturer Is Nothing Then Me.m_Manufacturer = String.Empty
      If Me.m_Model Is Nothing Then Me.m_Model = String.Empty
      If Me.m_SerialNumber Is Nothing Then Me.m_SerialNumber = String.Empty
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      ' Field initializers do not run during data contract deserialization, so a member missing
      ' from the incoming message leaves its field Nothing. This turns each of the four text
      ' fields back into String.Empty.
      If Me.m_Manufacturer Is Nothing Then Me.m_Manufacturer = String.Empty
      If Me.m_Model Is Nothing Then Me.m_Model = String.Empty
      If Me.m_SerialNumber Is Nothing Then Me.m_SerialNumber = String.Empty
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
    End Sub

  End Class
#End Region

End Namespace
