' Holds one named-driver row of a policy as a serializable data object, mapping fields to database
' columns with DataField and to wire names with DataMember. The row is keyed by nameddriver_num,
' exposed as UnitNum, and also carries a package part number, a policy info number and six string
' fields Name1 through Name6. All setters pass through the inherited SetFieldValue, and the
' IdValue getters create an empty instance on first read. Serialization callbacks turn blank names
' into Nothing before writing so they are omitted, then restore String.Empty after writing and
' after reading.
Imports System.Runtime.Serialization

Imports Diamond.Common.Attributes
Imports Diamond.Common.Interfaces
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
''' <summary>
''' The DataTable key list includes nameddriver_num and policyinfo_num, both mapped by fields in
''' this class; DataFieldMissing names detailstatuscode_id.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataLoader("Connection_Company", "NamedDriver")> _
<DataTable("Connection_Company", "NamedDriver", "", New String() {"policy_id", "policyimage_num", "nameddriver_num", "policyinfo_num"})> _
<DataFieldMissing({"detailstatuscode_id"})> _
Public Class NamedDriver
    Inherits InsPolicyDetailTableObject
#Region " interface implementations "
    Implements IPDetObjWithPackagePartNum
    Implements IPDetObjWithUnitNum
#Region " IPDetObjWithPackagePartNum "
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
    Protected m_PackagePartNum As Integer
#End Region
#Region " IPDetObjWithUnitNum "
    ''' <summary>
    ''' Exposed only through UnitNum, not under a property of its own name.
    ''' </summary>
    <DataField("nameddriver_num")> <DataMember(Name:="NamedDriverNum", EmitDefaultValue:=False)> _
    Protected m_NamedDriverNum As IdValue
    ''' <summary>
    ''' Must equal the member name the UnitNum setter passes to SetFieldValue and the DataMember
    ''' name of m_NamedDriverNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "NamedDriverNum"
    End Function
    ''' <summary>
    ''' Must equal the DataField column of m_NamedDriverNum.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "nameddriver_num"
    End Function
    ''' <summary>
    ''' The body is empty, so parentDatas changes nothing here.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
    End Sub
#End Region
#Region " Package Part Property "
    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal value As Integer)
            SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
        End Set
    End Property
#End Region
#Region " Unit Property "
    Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            ' Never returns Nothing; the first read, or a read after the setter stored Nothing,
            ' allocates a new IdValue and keeps it.
            If m_NamedDriverNum Is Nothing Then m_NamedDriverNum = New IdValue
            Return m_NamedDriverNum
        End Get
        Set(ByVal value As IdValue)
            ' The change is reported as "NamedDriverNum", matching ParentUnitNumPropertyName, not
            ' as "UnitNum".
            SetFieldValue(m_NamedDriverNum, value, "NamedDriverNum", True)
        End Set
    End Property
#End Region
#End Region
#Region " Private Data "
    ''' <summary>
    ''' Part of the table key; exposed through PolicyInfoNum with the same lazy creation as UnitNum.
    ''' </summary>
    <DataField("policyinfo_num"), DataMember(Name:="PolicyInfoNum", EmitDefaultValue:=False)> _
    Protected m_PolicyInfoNum As IdValue
    ''' <summary>
    ''' The six name fields are handled identically by the constructor and all three callbacks, so
    ''' adding or removing one means editing all four places.
    ''' </summary>
    <DataField("nameddriver_name1")> <DataMember(Name:="Name1", EmitDefaultValue:=False)>
    Protected m_Name1 As String
    <DataField("nameddriver_name2")> <DataMember(Name:="Name2", EmitDefaultValue:=False)>
    Protected m_Name2 As String
    <DataField("nameddriver_name3")> <DataMember(Name:="Name3", EmitDefaultValue:=False)>
    Protected m_Name3 As String
    <DataField("nameddriver_name4")> <DataMember(Name:="Name4", EmitDefaultValue:=False)>
    Protected m_Name4 As String
    <DataField("nameddriver_name5")> <DataMember(Name:="Name5", EmitDefaultValue:=False)>
    Protected m_Name5 As String
    <DataField("nameddriver_name6")> <DataMember(Name:="Name6", EmitDefaultValue:=False)>
    Protected m_Name6 As String
#End Region
#Region " Constructors "
    Public Sub New()
        MyBase.New()
        ' Each name starts as String.Empty so getters on a new object return "" rather than
        ' Nothing.
        m_Name1 = String.Empty
        m_Name2 = String.Empty
        m_Name3 = String.Empty
        m_Name4 = String.Empty
        m_Name5 = String.Empty
        m_Name6 = String.Empty
    End Sub
#End Region
#Region " Public Properties "
    Public Property PolicyInfoNum() As IdValue
        Get
            ' Lazy creation keeps callers from seeing Nothing even when no key value has been
            ' loaded yet.
            If m_PolicyInfoNum Is Nothing Then m_PolicyInfoNum = New IdValue
            Return m_PolicyInfoNum
        End Get
        Set(ByVal value As IdValue)
            SetFieldValue(m_PolicyInfoNum, value, "PolicyInfoNum", True)
        End Set
    End Property
    Public Property Name1() As String
        Get
            Return m_Name1
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Name1, value, "Name1", True)
        End Set
    End Property
    Public Property Name2() As String
        Get
            Return m_Name2
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Name2, value, "Name2", True)
        End Set
    End Property
    Public Property Name3() As String
        Get
            Return m_Name3
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Name3, value, "Name3", True)
        End Set
    End Property
    Public Property Name4() As String
        Get
            Return m_Name4
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Name4, value, "Name4", True)
        End Set
    End Property
    Public Property Name5() As String
        Get
            Return m_Name5
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Name5, value, "Name5", True)
        End Set
    End Property
    Public Property Name6() As String
        Get
            Return m_Name6
        End Get
        Set(ByVal value As String)
            SetFieldValue(m_Name6, value, "Name6", True)
        End Set
    End Property
#End Region
#Region " Serialization Methods "
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Runs before writing. Each null, empty or whitespace name becomes Nothing so
        ' EmitDefaultValue:=False drops it; for example, Name3 = " " is not written at all.
        If String.IsNullOrWhiteSpace(m_Name1) Then m_Name1 = Nothing
        If String.IsNullOrWhiteSpace(m_Name2) Then m_Name2 = Nothing
        If String.IsNullOrWhiteSpace(m_Name3) Then m_Name3 = Nothing
        If String.IsNullOrWhiteSpace(m_Name4) Then m_Name4 = Nothing
        If String.IsNullOrWhiteSpace(m_Name5) Then m_Name5 = Nothing
        If String.IsNullOrWhiteSpace(m_Name6) Then m_Name6 = Nothing
    End Sub
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Runs after writing and puts String.Empty back into every name cleared above, so a name
        ' that held only spaces ends up as "".
        If m_Name1 Is Nothing Then m_Name1 = String.Empty
        If m_Name2 Is Nothing Then m_Name2 = String.Empty
        If m_Name3 Is Nothing Then m_Name3 = String.Empty
        If m_Name4 Is Nothing Then m_Name4 = String.Empty
        If m_Name5 Is Nothing Then m_Name5 = String.Empty
        If m_Name6 Is Nothing Then m_Name6 = String.Empty
    End Sub
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Deserialization does not run New, and names that were omitted arrive as Nothing.
        ' Resetting them to String.Empty restores the constructor's guarantee.
        If m_Name1 Is Nothing Then m_Name1 = String.Empty
        If m_Name2 Is Nothing Then m_Name2 = String.Empty
        If m_Name3 Is Nothing Then m_Name3 = String.Empty
        If m_Name4 Is Nothing Then m_Name4 = String.Empty
        If m_Name5 Is Nothing Then m_Name5 = String.Empty
        If m_Name6 Is Nothing Then m_Name6 = String.Empty
    End Sub
#End Region
End Class
End Namespace
