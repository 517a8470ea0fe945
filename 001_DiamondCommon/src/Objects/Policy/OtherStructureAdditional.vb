' Represents one additional other-structure row at a location, mapped column by column through
' DataField attributes and member by member through DataMember attributes. The unit number is
' stored in m_OtherStructuresAdditionalNum and exposed as UnitNum. Its property name
' "OtherStructuresAdditionalNum" is what the setter passes to SetFieldValue, what the DataMember
' uses and what ParentUnitNumPropertyName returns, so name-based lookups all land on the same
' value. Description and Calc are the only strings and get the blank-to-Nothing-and-back treatment
' during serialization. The numeric and IdValue fields are written as they are.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
''' <summary>
''' Of the four key columns named at the end of this attribute, location_num and
''' otherstructuresadditional_num are the two this class maps through its own DataField fields.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "OtherStructuresAdditional", "", {"policy_id",
                                                    "policyimage_num",
                                                    "location_num",
                                                    "otherstructuresadditional_num"})> _
Public Class OtherStructureAdditional
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackageUnitNum

#Region "Fields"

    <DataField("location_num")> _
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
    Protected m_LocationNum As Integer

    ''' <summary>
    ''' This actually represents the "otherstructuresadditional_num" in the db, however UnitNum is used because
    ''' it is consistent with other policy objects    
    ''' </summary>
    <DataField("otherstructuresadditional_num")> _
    <DataMember(Name:="OtherStructuresAdditionalNum", EmitDefaultValue:=False)> _
    Protected m_OtherStructuresAdditionalNum As IdValue

    ''' <summary>
    ''' The display number lives in its own column, apart from the key column, so changing
    ''' DisplayNum does not alter UnitNum.
    ''' </summary>
    <DataField("otherstructuresadditional_display_num")> _
    <DataMember(Name:="OtherStructuresAdditionalDisplayNum", EmitDefaultValue:=False)> _
    Protected m_OtherStructuresAdditionalDisplayNum As Integer

    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer

    ''' <summary>
    ''' Both IdValue fields have no initializer; the getters of UnitNum and PackageUnitNum create an
    ''' empty IdValue the first time they find one Nothing.
    ''' </summary>
    <DataField("package_unit_num")> _
    <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
    Protected m_PackageUnitNum As IdValue

    ''' <summary>
    ''' Description and Calc have no initializer, so a new instance returns Nothing from these
    ''' properties until a value is set or a serialization callback runs.
    ''' </summary>
    <DataField("description")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

    ''' <summary>
    ''' IncludedLimit, AdditionalLimit and TotalLimit are stored independently, and nothing in this
    ''' class derives TotalLimit from the other two, so code that changes one limit keeps the others
    ''' consistent itself.
    ''' </summary>
    <DataField("included_limit")>
    <DataMember(Name:="IncludedLimit", EmitDefaultValue:=False)>
    Protected m_IncludedLimit As Decimal

    <DataField("additional_limit")> _
    <DataMember(Name:="AdditionalLimit", EmitDefaultValue:=False)> _
    Protected m_AdditionalLimit As Decimal

    <DataField("total_limit")> _
    <DataMember(Name:="TotalLimit", EmitDefaultValue:=False)> _
   Protected m_TotalLimit As Decimal

    ''' <summary>
    ''' Decimal and Integer members with EmitDefaultValue:=False are omitted when zero, and an
    ''' absent member reads back as zero, so a zero premium round-trips the same as a missing one.
    ''' </summary>
    <DataField("premium")> _
    <DataMember(Name:="Premium", EmitDefaultValue:=False)> _
   Protected m_Premium As Decimal

    <DataField("premium_annual")> _
    <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
   Protected m_PremiumAnnual As Decimal

    <DataField("premium_guaranteed_rate_period")> _
   <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
  Protected m_PremiumGuaranteedRatePeriod As Decimal

    <DataField("calc")> _
   <DataMember(Name:="Calc", EmitDefaultValue:=False)> _
   Protected m_Calc As String

#End Region

#Region "Methods"
    ''' <summary>
    ''' Returns the same string the UnitNum setter gives SetFieldValue and the DataMember name of
    ''' m_OtherStructuresAdditionalNum; these three spellings are kept identical.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
        Return "OtherStructuresAdditionalNum"
    End Function

    ''' <summary>
    ''' Returns the DataField column of the unit number, which is also the last key column on the
    ''' DataTable attribute.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
        Return "otherstructuresadditional_num"
    End Function

    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

#End Region

#Region "Properties"


    Public Property LocationNum() As Integer
        Get
            Return m_LocationNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_LocationNum, value, "LocationNum")
        End Set
    End Property

    ''' <summary>
    ''' The getter never returns Nothing. On first access it assigns a new IdValue straight to the
    ''' field, bypassing SetFieldValue, while the setter goes through SetFieldValue.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
        Get
            If m_OtherStructuresAdditionalNum Is Nothing Then m_OtherStructuresAdditionalNum = New IdValue()
            Return m_OtherStructuresAdditionalNum
        End Get
        Set(value As IdValue)
            SetFieldValue(Of IdValue)(m_OtherStructuresAdditionalNum, value, "OtherStructuresAdditionalNum")
        End Set
    End Property

    ''' <summary>
    ''' Reported under the interface name DisplayNum, but the setter passes the field's own name
    ''' "OtherStructuresAdditionalDisplayNum" to SetFieldValue.
    ''' </summary>
    Public Property DisplayNum() As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
        Get
            Return m_OtherStructuresAdditionalDisplayNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_OtherStructuresAdditionalDisplayNum, value, "OtherStructuresAdditionalDisplayNum")
        End Set
    End Property

    Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
        Get
            Return m_PackagePartNum
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum")
        End Set
    End Property

    ''' <summary>
    ''' Lazily creates an empty IdValue like UnitNum does, so callers can read PackageUnitNum on a
    ''' new object without a null check.
    ''' </summary>
    Public Property PackageUnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
        Get
            If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue()
            Return m_PackageUnitNum
        End Get
        Set(value As IdValue)
            SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum")
        End Set
    End Property

    Public Property Description() As String
        Get
            Return m_Description
        End Get
        Set(value As String)
            SetFieldValue(Of String)(m_Description, value, "Description")
        End Set
    End Property


    Public Property IncludedLimit() As Decimal
        Get
            Return m_IncludedLimit
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_IncludedLimit, value, "IncludedLimit")
        End Set
    End Property


    Public Property AdditionalLimit() As Decimal
        Get
            Return m_AdditionalLimit
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_AdditionalLimit, value, "AdditionalLimit")
        End Set
    End Property

    Public Property TotalLimit() As Decimal
        Get
            Return m_TotalLimit
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_TotalLimit, value, "TotalLimit")
        End Set
    End Property

    Public Property Premium() As Decimal
        Get
            Return m_Premium
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_Premium, value, "Premium")
        End Set
    End Property

    Public Property PremiumAnnual() As Decimal
        Get
            Return m_PremiumAnnual
        End Get
        Set(value As Decimal)
            SetFieldValue(Of Decimal)(m_PremiumAnnual, value, "PremiumAnnual")
        End Set
    End Property


  Public Property PremiumGuaranteedRatePeriod() As Decimal
    Get
      Return m_PremiumGuaranteedRatePeriod
    End Get
    Set(value As Decimal)
      SetFieldValue(Of Decimal)(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod")
    End Set
  End Property

  Public Property Calc() As String
    Get
      Return m_Calc
    End Get
    Set(value As String)
      SetFieldValue(Of String)(m_Calc, value, "Calc")
    End Set
  End Property

#End Region

#Region "Serialization"

    ''' <summary>
    ''' Only the two strings are normalized here; Decimal, Integer and IdValue fields go out
    ''' unchanged, subject only to EmitDefaultValue.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        'Watch out to not set property and field to nothing here (inf. loop) 

        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
    End Sub

    ''' <summary>
    ''' Restores String.Empty once the write is done. A Calc of "  " therefore ends as String.Empty,
    ''' and a Description that was Nothing since construction also becomes String.Empty.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Calc Is Nothing Then m_Calc = String.Empty
    End Sub

    ''' <summary>
    ''' Fields are not initialized by the data-contract serializer, so a Description or Calc missing
    ''' from the input would stay Nothing without this pass.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Calc Is Nothing Then m_Calc = String.Empty
    End Sub
#End Region


End Class
End Namespace
