' Holds one row of specific other-structure data as a serializable detail object: location, unit
' and package identifiers, a description, a limit, three premium figures and a calc string, each
' mapped to a column through its DataField attribute. Every property setter passes the new value,
' the data-member name and True to the inherited SetFieldValue instead of writing the field
' directly. The two IdValue getters create an empty IdValue on first read, so they never return
' Nothing. Three serialization callbacks keep Description and Calc consistent: blank text becomes
' Nothing before writing, and Nothing becomes String.Empty after writing and after reading.
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Namespace Objects.Policy
<Serializable(),
DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
Attributes.DataTable("Connection_Company", "OtherStructuresSpecific", "", New String() {"policy_id", "policyimage_num", "location_num", "otherstructuresspecific_num"})>
Partial Public Class OtherStructureSpecific
    Inherits Diamond.Common.Objects.InsPolicyDetailTableObject
    Implements IPDetObjWithPackageUnitNum

#Region "Parent Key Interface Implementation"
    ''' <summary>
    ''' The string is the DataMember name on m_OtherStructuresSpecificNum, not the VB property name
    ''' UnitNum that exposes that field. Renaming the data member without changing this string
    ''' breaks the match between them.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
        Return "OtherStructuresSpecificNum"
    End Function
    ''' <summary>
    ''' Equals the DataField column on m_OtherStructuresSpecificNum. It is also the last entry in
    ''' the DataTable key list on the class, so keep all three in step.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
        Return "otherstructuresspecific_num"
    End Function
    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
        Throw New NotImplementedException
    End Sub

#End Region
#Region " Field Properties "
#End Region

    <Attributes.DataField("location_num")>
    <DataMember(name:="LocationNum", EmitDefaultValue:=false)>
    Protected m_LocationNum As Integer
    ''' <summary>
    ''' A plain Integer, so an unset location is 0. With EmitDefaultValue:=false, that 0 is left out
    ''' of serialized output.
    ''' </summary>
    Public Property LocationNum() As Integer
        Get
            Return m_LocationNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_LocationNum, Value, "LocationNum", True)
        End Set
    End Property
    <Attributes.DataField("otherstructuresspecific_num")>
    <DataMember(name:="OtherStructuresSpecificNum", EmitDefaultValue:=false)>
    Protected m_OtherStructuresSpecificNum As IdValue
    ''' <summary>
    ''' Serialized as OtherStructuresSpecificNum but exposed as UnitNum for the interface. A read on
    ''' a fresh object stores a new IdValue, so reading changes state: afterwards the field is no
    ''' longer Nothing and is written out despite EmitDefaultValue:=false.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
        Get
            If(m_OtherStructuresSpecificNum Is Nothing) Then
                m_OtherStructuresSpecificNum = New IdValue()
            End If
            Return m_OtherStructuresSpecificNum
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_OtherStructuresSpecificNum, Value, "OtherStructuresSpecificNum", True)
        End Set
    End Property
    <Attributes.DataField("otherstructuresspecific_display_num")>
    <DataMember(name:="OtherStructuresSpecificDisplayNum", EmitDefaultValue:=false)>
    Protected m_OtherStructuresSpecificDisplayNum As Integer
    ''' <summary>
    ''' Serialized under the name OtherStructuresSpecificDisplayNum and stored in the
    ''' otherstructuresspecific_display_num column. That column is not part of the DataTable key
    ''' list.
    ''' </summary>
    Public Property DisplayNum() As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
        Get
            Return m_OtherStructuresSpecificDisplayNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_OtherStructuresSpecificDisplayNum, Value, "OtherStructuresSpecificDisplayNum", True)
        End Set
    End Property
    <Attributes.DataField("packagepart_num")>
    <DataMember(name:="PackagePartNum", EmitDefaultValue:=false)>
    Protected m_PackagePartNum As Integer
    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(ByVal Value As Integer)
            SetFieldValue(m_PackagePartNum, Value, "PackagePartNum", True)
        End Set
    End Property
    <Attributes.DataField("package_unit_num")>
    <DataMember(name:="PackageUnitNum", EmitDefaultValue:=false)>
    Protected m_PackageUnitNum As IdValue
    ''' <summary>
    ''' Uses the same lazy creation as UnitNum, so merely reading PackageUnitNum on a new object
    ''' stores an empty IdValue in the field.
    ''' </summary>
    Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            If(m_PackageUnitNum Is Nothing) Then
                m_PackageUnitNum = New IdValue()
            End If
            Return m_PackageUnitNum
        End Get
        Set(ByVal Value As IdValue)
            SetFieldValue(m_PackageUnitNum, Value, "PackageUnitNum", True)
        End Set
    End Property
    <Attributes.DataField("description")>
    <DataMember(name:="Description", EmitDefaultValue:=false)>
    Protected m_Description As String
    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Description, Value, "Description", True)
        End Set
    End Property
    <Attributes.DataField("total_limit")>
    <DataMember(name:="TotalLimit", EmitDefaultValue:=false)>
    Protected m_TotalLimit As Decimal
    ''' <summary>
    ''' Decimal fields start at 0, and EmitDefaultValue:=false omits a 0 when serializing. A zero
    ''' limit and an absent limit therefore read back identically as 0.
    ''' </summary>
    Public Property TotalLimit() As Decimal
        Get
            Return m_TotalLimit
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_TotalLimit, Value, "TotalLimit", True)
        End Set
    End Property
    <Attributes.DataField("premium")>
    <DataMember(name:="Premium", EmitDefaultValue:=false)>
    Protected m_Premium As Decimal
    Public Property Premium() As Decimal
        Get
            Return m_Premium
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_Premium, Value, "Premium", True)
        End Set
    End Property
    <Attributes.DataField("premium_annual")>
    <DataMember(name:="PremiumAnnual", EmitDefaultValue:=false)>
    Protected m_PremiumAnnual As Decimal
    Public Property PremiumAnnual() As Decimal
        Get
            Return m_PremiumAnnual
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_PremiumAnnual, Value, "PremiumAnnual", True)
        End Set
    End Property
    <Attributes.DataField("premium_guaranteed_rate_period")>
    <DataMember(name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=false)>
    Protected m_PremiumGuaranteedRatePeriod As Decimal
    Public Property PremiumGuaranteedRatePeriod() As Decimal
        Get
            Return m_PremiumGuaranteedRatePeriod
        End Get
        Set(ByVal Value As Decimal)
            SetFieldValue(m_PremiumGuaranteedRatePeriod, Value, "PremiumGuaranteedRatePeriod", True)
        End Set
    End Property
    <Attributes.DataField("calc")>
    <DataMember(name:="Calc", EmitDefaultValue:=false)>
    Protected m_Calc As String
    Public Property Calc() As String
        Get
            Return m_Calc
        End Get
        Set(ByVal Value As String)
            SetFieldValue(m_Calc, Value, "Calc", True)
        End Set
    End Property

    ''' <summary>
    ''' Runs before writing. If Description or Calc is Nothing, empty or whitespace only, it is set
    ''' to Nothing so that EmitDefaultValue:=false omits it; the empty Then branch leaves real text
    ''' untouched. For example, Calc = "  " becomes Nothing here.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        If Not (String.IsNullOrWhiteSpace(m_Description)) Then
        Else
            m_Description = Nothing
        End If
        If Not (String.IsNullOrWhiteSpace(m_Calc)) Then
        Else
            m_Calc = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Runs once writing ends and turns Nothing back into String.Empty, so the live object keeps
    ''' non-Nothing strings. The original whitespace is not restored: a Calc of "  " is String.Empty
    ''' after the object has been serialized.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        If (m_Description Is Nothing) Then
            m_Description = String.Empty
        End If
        If (m_Calc Is Nothing) Then
            m_Calc = String.Empty
        End If
    End Sub
    ''' <summary>
    ''' A message that omitted Description or Calc leaves that field Nothing after reading. This
    ''' converts it to String.Empty, the same state OnSerializedMethod leaves behind.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        If (m_Description Is Nothing) Then
            m_Description = String.Empty
        End If
        If (m_Calc Is Nothing) Then
            m_Calc = String.Empty
        End If
    End Sub
End Class
End Namespace
