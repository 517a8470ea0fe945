' Represents one rented other-structure row at a location, mapped column by column through
' DataField attributes and member by member through DataMember attributes. The unit number is
' stored in m_OtherStructuresRentedNumber and exposed as UnitNum. Its property name
' "OtherStructuresRentedNumber" is what the setter gives SetFieldValue, what the DataMember uses
' and what ParentUnitNumPropertyName returns, so name-based lookups resolve to the same value.
' Besides limits and premiums it carries a Liability flag and an Integer liability premium.
' Description and Calc are its only strings and are nulled when blank before a write and restored
' to String.Empty afterwards.
Imports System.Data.SqlClient
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
''' <summary>
''' Of the four key columns named at the end of this attribute, location_num and
''' otherstructuresrented_num are the two this class maps through its own DataField fields.
''' </summary>
<Serializable()> _
<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "OtherStructuresRented", "", {"policy_id",
                                                    "policyimage_num",
                                                    "location_num",
                                                    "otherstructuresrented_num"})> _
Public Class OtherStructureRented
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackageUnitNum

#Region "Fields"

    <DataField("location_num")> _
    <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
    Protected m_LocationNum As Integer

    ''' <summary>
    ''' This actually represents the "otherstructuresrented_num" in the db, however UnitNum is used because
    ''' it is consistent with other policy objects    
    ''' </summary>
    <DataField("otherstructuresrented_num")> _
    <DataMember(Name:="OtherStructuresRentedNumber", EmitDefaultValue:=False)> _
    Protected m_OtherStructuresRentedNumber As IdValue

    ''' <summary>
    ''' The display number is a separate column from the key number, so setting DisplayNum leaves
    ''' UnitNum untouched.
    ''' </summary>
    <DataField("otherstructuresrented_display_num")> _
    <DataMember(Name:="OtherStructuresRentedDisplayNumber", EmitDefaultValue:=False)> _
    Protected m_OtherStructuresRentedDisplayNumber As Integer

    <DataField("packagepart_num")>
    <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
    Protected m_PackagePartNum As Integer

    ''' <summary>
    ''' Both IdValue fields lack an initializer and are created on first read by their getters.
    ''' </summary>
    <DataField("package_unit_num")> _
    <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
    Protected m_PackageUnitNum As IdValue

    ''' <summary>
    ''' With EmitDefaultValue:=False a False flag is not written, and an absent member reads back as
    ''' False, so the two cases cannot be told apart after a round trip.
    ''' </summary>
    <DataField("liability")> _
    <DataMember(Name:="Liability", EmitDefaultValue:=False)> _
    Protected m_Liability As Boolean

    ''' <summary>
    ''' Description and Calc have no initializer, so they are Nothing on a new instance until set or
    ''' until a serialization callback runs.
    ''' </summary>
    <DataField("description")> _
    <DataMember(Name:="Description", EmitDefaultValue:=False)> _
    Protected m_Description As String

    ''' <summary>
    ''' Declared Integer while the other premiums are Decimal, so it holds whole amounts only.
    ''' </summary>
    <DataField("total_liability_premium")> _
    <DataMember(Name:="TotalLiabilityPremium", EmitDefaultValue:=False)> _
    Protected m_TotalLiabilityPremium As Integer

    ''' <summary>
    ''' TotalLimit is stored as given; no member of this class computes it.
    ''' </summary>
    <DataField("total_limit")> _
    <DataMember(Name:="TotalLimit", EmitDefaultValue:=False)> _
   Protected m_TotalLimit As Decimal

    <DataField("premium")>
    <DataMember(Name:="Premium", EmitDefaultValue:=False)>
    Protected m_Premium As Decimal

    <DataField("premium_annual")>
    <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)>
    Protected m_PremiumAnnual As Decimal

    <DataField("premium_guaranteed_rate_period")>
    <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
    Protected m_PremiumGuaranteedRatePeriod As Decimal

    <DataField("calc")> _
   <DataMember(Name:="Calc", EmitDefaultValue:=False)> _
   Protected m_Calc As String

#End Region

#Region "Methods"
    ''' <summary>
    ''' Returns the same string the UnitNum setter gives SetFieldValue and the DataMember name of
    ''' m_OtherStructuresRentedNumber; these three spellings are kept identical.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
        Return "OtherStructuresRentedNumber"
    End Function

    ''' <summary>
    ''' Returns the DataField column of the unit number, which is also the last key column on the
    ''' DataTable attribute.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
        Return "otherstructuresrented_num"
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
    ''' Never returns Nothing. On first read it assigns a new IdValue directly to the field,
    ''' bypassing SetFieldValue, while assignments through the setter go through SetFieldValue.
    ''' </summary>
    Public Property UnitNum() As IdValue Implements Interfaces.IPDetObjWithUnitNum.UnitNum
        Get
            If m_OtherStructuresRentedNumber Is Nothing Then m_OtherStructuresRentedNumber = New IdValue()
            Return m_OtherStructuresRentedNumber
        End Get
        Set(value As IdValue)
            SetFieldValue(Of IdValue)(m_OtherStructuresRentedNumber, value, "OtherStructuresRentedNumber")
        End Set
    End Property

    ''' <summary>
    ''' The setter passes the field's own name "OtherStructuresRentedDisplayNumber" to
    ''' SetFieldValue, not the interface name DisplayNum.
    ''' </summary>
    Public Property DisplayNum() As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
        Get
            Return m_OtherStructuresRentedDisplayNumber
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_OtherStructuresRentedDisplayNumber, value, "OtherStructuresRentedDisplayNumber")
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
    ''' Lazily creates an empty IdValue, as UnitNum does, so it is safe to dereference on a new
    ''' object.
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

    Public Property Liability() As Boolean
        Get
            Return m_Liability
        End Get
        Set(value As Boolean)
            SetFieldValue(Of Boolean)(m_Liability, value, "Liability")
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


    ''' <summary>
    ''' Zero is omitted on write under EmitDefaultValue:=False and reads back as zero.
    ''' </summary>
    Public Property TotalLiabilityPremium() As Integer
        Get
            Return m_TotalLiabilityPremium
        End Get
        Set(value As Integer)
            SetFieldValue(Of Integer)(m_TotalLiabilityPremium, value, "TotalLiabilityPremium")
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
    ''' Only Description and Calc are normalized; the Boolean, Integer, Decimal and IdValue fields
    ''' are serialized unchanged apart from EmitDefaultValue.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(context As StreamingContext)

        'Watch out to not set property and field to nothing here (inf. loop) 

        If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
    End Sub

    ''' <summary>
    ''' Restores String.Empty after the write. A Description of "   " ends as String.Empty, and one
    ''' that was Nothing since construction also becomes String.Empty.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(context As StreamingContext)

        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Calc Is Nothing Then m_Calc = String.Empty
    End Sub

    ''' <summary>
    ''' The data-contract serializer does not run field initializers, so a Description or Calc
    ''' missing from the input would stay Nothing without this pass.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(context As StreamingContext)

        If m_Description Is Nothing Then m_Description = String.Empty
        If m_Calc Is Nothing Then m_Calc = String.Empty
    End Sub
#End Region


End Class
End Namespace
