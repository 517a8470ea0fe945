Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Namespace Objects.Policy
<Serializable(),
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
KnownType(GetType(AdditionalInterest)),
Attributes.DataLoader("Connection_Company", "OtherStructuresProtectiveDevices"),
Attributes.DataTable("Connection_Company", "OtherStructuresProtectiveDevices", "", New String() {"policy_id", "policyimage_num", "otherstructures_num", "location_num", "otherstructuresprotectivedevices_num"})>
Partial Public Class OtherStructuresProtectiveDevices
    Inherits Diamond.Common.Objects.InsPolicyDetailTableObject
    Implements IPDetObjWithPackagePartNum,
               IPDetObjWithUnitNum

#Region "Parent Key Interface Implementation"
    ''' <summary>
    ''' Must equal OtherStructuresNum, the DataMember name and the name UnitNum passes to
    ''' SetFieldValue. The VB property name UnitNum is not what is returned.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "OtherStructuresNum"
    End Function
    ''' <summary>
    ''' Matches the DataField column on m_OtherStructuresNum, which also appears in the DataTable
    ''' key list.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "otherstructures_num"
    End Function
    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub


#End Region

#Region " Field Properties "
#End Region

    ''' <summary>
    ''' One of the five key columns in the DataTable attribute. Because EmitDefaultValue is false,
    ''' this field is left out of serialized output only while it is Nothing, so once the UnitNum
    ''' getter has created an empty IdValue, the field is written.
    ''' </summary>
    <Attributes.DataField("otherstructures_num")>
    <DataMember(name:="OtherStructuresNum", EmitDefaultValue:=false)>
    Protected m_OtherStructuresNum As IdValue
    ''' <summary>
    ''' The first read stores a new empty IdValue directly in the field, bypassing SetFieldValue.
    ''' Every IdValue property here follows this pattern, so none of their getters returns Nothing.
    ''' </summary>
    Public Overridable Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If(m_OtherStructuresNum Is Nothing) Then
                m_OtherStructuresNum = New IdValue()
            End If
            Return m_OtherStructuresNum
        End Get
        Set(ByVal Value As IdValue)
            ' The string passed is the DataMember name rather than the VB property name. In the
            ' other setters in this class the two names are the same.
            SetFieldValue(m_OtherStructuresNum, Value, "OtherStructuresNum", True)
        End Set
    End Property
    ''' <summary>
    ''' This is the last column in the DataTable key list, after policy_id, policyimage_num,
    ''' otherstructures_num and location_num, so a row is matched on all five together.
    ''' </summary>
    <Attributes.DataField("otherstructuresprotectivedevices_num")>
    <DataMember(name:="OtherStructuresProtectiveDevicesNum", EmitDefaultValue:=false)>
    Protected m_OtherStructuresProtectiveDevicesNum As IdValue
    Public Overridable Property OtherStructuresProtectiveDevicesNum() As IdValue
        Get
            ' A fresh IdValue is stored on the first read, so later reads return that same
            ' instance and changes made through it stay in the field.
            If(m_OtherStructuresProtectiveDevicesNum Is Nothing) Then
                m_OtherStructuresProtectiveDevicesNum = New IdValue()
            End If
            Return m_OtherStructuresProtectiveDevicesNum
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_OtherStructuresProtectiveDevicesNum, Value, "OtherStructuresProtectiveDevicesNum", True)
        End Set
    End Property
    ''' <summary>
    ''' location_num is also in the key list, so setting LocationNum changes the record's key
    ''' values.
    ''' </summary>
    <Attributes.DataField("location_num")>
    <DataMember(name:="LocationNum", EmitDefaultValue:=false)>
    Protected m_LocationNum As IdValue
    Public Overridable Property LocationNum() As IdValue
        Get
            If(m_LocationNum Is Nothing) Then
                m_LocationNum = New IdValue()
            End If
            Return m_LocationNum
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_LocationNum, Value, "LocationNum", True)
        End Set
    End Property
    ''' <summary>
    ''' This is a plain Integer rather than an IdValue, so there is no lazy creation and the default
    ''' is 0. With EmitDefaultValue false, a 0 is left out when serialized. Its column is not in the
    ''' DataTable key list.
    ''' </summary>
    <Attributes.DataField("packagepart_num")>
    <DataMember(name:="PackagePartNum", EmitDefaultValue:=false)>
    Protected m_PackagePartNum As Integer
    ''' <summary>
    ''' Unlike the other properties here, this one is not Overridable. It is the member bound to
    ''' IPDetObjWithPackagePartNum.
    ''' </summary>
    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
        End Set
    End Property
    <Attributes.DataField("firealarmtype_id")>
    <DataMember(name:="FireAlarmTypeId", EmitDefaultValue:=false)>
    Protected m_FireAlarmTypeId As IdValue
    ''' <summary>
    ''' This uses the same lazily created IdValue pattern as UnitNum. No code here relates this id
    ''' to the sprinkler fields.
    ''' </summary>
    Public Overridable Property FireAlarmTypeId() As IdValue
        Get
            If(m_FireAlarmTypeId Is Nothing) Then
                m_FireAlarmTypeId = New IdValue()
            End If
            Return m_FireAlarmTypeId
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_FireAlarmTypeId, Value, "FireAlarmTypeId", True)
        End Set
    End Property
    ''' <summary>
    ''' The Sprinklers flag is stored apart from SprinklerId, and nothing here keeps the two
    ''' consistent. A false flag is omitted when serialized and reads back as false.
    ''' </summary>
    <Attributes.DataField("sprinklers")>
    <DataMember(name:="Sprinklers", EmitDefaultValue:=false)>
    Protected m_Sprinklers As Boolean
    Public Overridable Property Sprinklers() As Boolean
        Get
            Return m_Sprinklers
        End Get
        Set(ByVal Value As Boolean)
            SetFieldValue(m_Sprinklers, Value, "Sprinklers", True)
        End Set
    End Property
    <Attributes.DataField("sprinkler_id")>
    <DataMember(name:="SprinklerId", EmitDefaultValue:=false)>
    Protected m_SprinklerId As IdValue
    ''' <summary>
    ''' If an object is deserialized without SprinklerId, this getter returns an empty IdValue, not
    ''' Nothing, so a Nothing check cannot tell that the id was missing.
    ''' </summary>
    Public Overridable Property SprinklerId() As IdValue
        Get
            If(m_SprinklerId Is Nothing) Then
                m_SprinklerId = New IdValue()
            End If
            Return m_SprinklerId
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_SprinklerId, Value, "SprinklerId", True)
        End Set
    End Property
End Class
End Namespace
