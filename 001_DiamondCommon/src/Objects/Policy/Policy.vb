Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy


#Region "Location - ResidentName"
  ''' <summary>
  ''' The contract namespace and the DataMember names, not the field names, are what payloads bind
  ''' to. Changing either stops matching data already written with them. Field names can be changed
  ''' freely.
  ''' </summary>
  <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <DataLoader("Connection_Company", "LocationResidentNameLink")>
  <Attributes.DataTable("Connection_Company", "LocationResidentNameLink", "", "policy_id", "policyimage_num", "location_num", "resident_num")>
  Public Class ResidentName : Inherits InsPolicyDetailTableObject : Implements IPDetObjWithPackagePartNum, IPDetObjWithUnitNum

#Region "Fields"
    ''' <summary>
    ''' location_num and resident_num also appear as trailing column names in the DataTable
    ''' attribute above. Keep these DataField names in step with it.
    ''' </summary>
    <DataField("resident_num")> <DataMember(Name:="ResidentNum", EmitDefaultValue:=False)> Protected m_ResidentNum As IdValue
    <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As IdValue
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
    <DataField("name_id")> <DataMember(Name:="NameId", EmitDefaultValue:=False)> Protected m_NameId As IdValue
    <DataMember(Name:="Name", EmitDefaultValue:=False)> Protected m_Name As Name
#End Region

#Region "Properties"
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
        ' Reading UnitNum creates an empty IdValue on first use, so it never returns Nothing. Once
        ' it has been read, the member is no longer null and EmitDefaultValue:=False no longer
        ' leaves it out.
        If Me.m_ResidentNum Is Nothing Then
          Me.m_ResidentNum = New IdValue()
        End If
        Return Me.m_ResidentNum
      End Get
      Set(ByVal Value As IdValue)
        ' The change is recorded under "ResidentNum", the data member name, not under the property
        ' name UnitNum. ParentUnitNumPropertyName returns the same string.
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
        ' Unlike the id getters, this one creates no default, so Name can be Nothing. It carries
        ' no DataField, so it is not mapped to a LocationResidentNameLink column and is reached
        ' through Children instead.
        Return Me.m_Name
      End Get
      Set(ByVal Value As Name)
        MyBase.SetFieldValue(Of Name)(Me.m_Name, Value, "Name", True)
      End Set
    End Property

#End Region

#Region "Children"
    <NonSerialized> Private m_Children As Children(Of ResidentName)
    Public Overrides ReadOnly Property Children As Children
      Get
        ' Built on first access from the base class's Children, then Name is added. The field is
        ' NonSerialized, so after deserialization the list is built again here.
        If m_Children Is Nothing Then
          m_Children = New Children(Of ResidentName)(MyBase.Children)
          m_Children.Add("Name", Function(x) x.Name, Sub(x, y) x.Name = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

  End Class
#End Region


#Region "Location - RVWatercraft - RVWatercraftEquipment"
  <Serializable>
  <KnownType(GetType(Coverage))>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <Attributes.DataTable("Connection_Company", "RvWatercraftEquipment", "", "policy_id", "policyimage_num", "location_num", "rvwatercraft_num", "rvwatercraftequipment_num")>
  <Attributes.DataFieldMissing("added_date")>
  Partial Public Class RvWatercraftEquipment : Inherits InsPolicyDetailTableObject : Implements IPDetObjWithUnitNum, IPDetObjWithPackagePartNum
    ''' <summary>
    ''' location_num, rvwatercraft_num and rvwatercraftequipment_num appear in the DataTable
    ''' attribute and also as DataFields here. Keep them in step when renaming columns.
    ''' </summary>
    <DataField("rvwatercraftequipment_num")> <DataMember(Name:="RVWatercraftEquipmentNum", EmitDefaultValue:=False)> Protected m_RVWatercraftEquipmentNum As IdValue
    <DataField("rvwatercraft_num")> <DataMember(Name:="RVWatercraftNum", EmitDefaultValue:=False)> Protected m_RVWatercraftNum As IdValue
    <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Private m_LocationNum As IdValue
    ''' <summary>
    ''' A Year of 0, a PresentValue of 0 and a PackagePartNum of 0 are omitted under
    ''' EmitDefaultValue:=False and read back as 0. A zero and an absent value look the same on the
    ''' wire.
    ''' </summary>
    <DataField("year")> <DataMember(Name:="Year", EmitDefaultValue:=False)> Protected m_Year As Integer
    <DataField("manufacturer")> <DataMember(Name:="Manufacturer", EmitDefaultValue:=False)> Protected m_Manufacturer As String = String.Empty
    <DataField("model")> <DataMember(Name:="Model", EmitDefaultValue:=False)> Protected m_Model As String = String.Empty
    <DataField("serial_number")> <DataMember(Name:="SerialNumber", EmitDefaultValue:=False)> Protected m_SerialNumber As String = String.Empty
    <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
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
        ' Coverages never returns Nothing. An empty InsCollection is created on first read.
        If m_Coverages Is Nothing Then
          m_Coverages = New InsCollection(Of Coverage)()
        End If
        Return Me.m_Coverages
      End Get
      Set(value As InsCollection(Of Coverage))
        MyBase.SetFieldValue(Of InsCollection(Of Coverage))(Me.m_Coverages, value, "Coverages", False)
      End Set
    End Property


    ''' <summary>
    ''' Built once from the base class's Children with Coverages added. It is rebuilt on first
    ''' access after deserialization because the field is NonSerialized.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          m_Children = New Children(Of RvWatercraftEquipment)(MyBase.Children)
          m_Children.Add("Coverages", Function(x) x.Coverages, Sub(x, y) x.Coverages = y)
        End If
        Return m_Children
      End Get
    End Property
    <NonSerialized> Private m_Children As Children(Of RvWatercraftEquipment)
    <DataMember(Name:="Coverages", EmitDefaultValue:=False)>
    Protected m_Coverages As InsCollection(Of Coverage)
    ''' <summary>
    ''' Runs just before the serializer reads the fields. Blank or whitespace-only text is set to
    ''' Nothing so that EmitDefaultValue:=False leaves the member out of the payload. For example, a
    ''' Model of "   " is not sent at all.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If String.IsNullOrWhiteSpace(Me.m_Manufacturer) Then Me.m_Manufacturer = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Model) Then Me.m_Model = Nothing
      If String.IsNullOrWhiteSpace(Me.m_SerialNumber) Then Me.m_SerialNumber = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
    End Sub

    ''' <summary>
    ''' Runs once the serializer is done and puts String.Empty back in place of Nothing, so this
    ''' object's getters keep returning empty text. Whitespace-only values do not survive the pair
    ''' of hooks: a Manufacturer of "  " is "" here afterwards and is absent on the receiving side.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If Me.m_Manufacturer Is Nothing Then Me.m_Manufacturer = String.Empty
      If Me.m_Model Is Nothing Then Me.m_Model = String.Empty
      If Me.m_SerialNumber Is Nothing Then Me.m_SerialNumber = String.Empty
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
    End Sub

    ''' <summary>
    ''' Members left out of the payload arrive as Nothing because the serializer does not run field
    ''' initializers. This restores the String.Empty defaults those initializers would have given.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
      If Me.m_Manufacturer Is Nothing Then Me.m_Manufacturer = String.Empty
      If Me.m_Model Is Nothing Then Me.m_Model = String.Empty
      If Me.m_SerialNumber Is Nothing Then Me.m_SerialNumber = String.Empty
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
    End Sub

  End Class
#End Region


#Region "Location - SafeDepositBox"
  <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <Attributes.DataTable("Connection_Company", "SafeDepositBox", "", "policy_id", "policyimage_num", "location_num", "safedepositbox_num")>
  Public Class SafeDepositBox : Inherits InsPolicyDetailTableObject : Implements IPDetObjWithPackageUnitNum

#Region "Fields"
    ''' <summary>
    ''' LocationNum is a plain Integer here, not an IdValue as in the other classes. A zero is
    ''' omitted from the payload and reads back as zero.
    ''' </summary>
    <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As Integer
    ''' <summary>
    ''' safedepositbox_num is both a DataTable column and this DataField. Keep the two names in
    ''' step.
    ''' </summary>
    <DataField("safedepositbox_num")> <DataMember(Name:="SafeDepositBoxNumber", EmitDefaultValue:=False)> Protected m_SafeDepositBoxNumber As IdValue
    <DataField("safedepositbox_display_num")> <DataMember(Name:="SafeDepositBoxDisplayNumber", EmitDefaultValue:=False)> Protected m_SafeDepositBoxDisplayNumber As Int32
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
    <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
    <DataField("depository_name")> <DataMember(Name:="DepositoryName", EmitDefaultValue:=False)> Protected m_DepositoryName As String = String.Empty
    <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
    ''' <summary>
    ''' Zero limits and premiums are omitted under EmitDefaultValue:=False and deserialize as 0D. A
    ''' box rated at 0 and one never rated cannot be told apart in the payload.
    ''' </summary>
    <DataField("limit")> <DataMember(Name:="Limit", EmitDefaultValue:=False)> Protected m_Limit As Decimal
    <DataField("premium")> <DataMember(Name:="Premium", EmitDefaultValue:=False)> Protected m_Premium As Decimal
    <DataField("premium_annual")> <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> Protected m_PremiumAnnual As Decimal
    <DataField("premium_guaranteed_rate_period")> <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> Protected m_PremiumGuaranteedRatePeriod As Decimal
    <DataField("premium_normal")> <DataMember(Name:="PremiumNormal", EmitDefaultValue:=False)> Protected m_PremiumNormal As Decimal
    <DataField("calc")> <DataMember(Name:="Calc", EmitDefaultValue:=False)> Protected m_Calc As String
    <DataField("consenttorate_premium")> <DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)> Protected m_ConsentToRatePremium As Decimal
    <DataField("consenttorate_explanation")> <DataMember(Name:="ConsentToRateExplanation", EmitDefaultValue:=False)> Protected m_ConsentToRateExplanation As String = String.Empty
    <DataField("individual_risk_filing_premium")> <DataMember(Name:="IndividualRiskFilingPremium", EmitDefaultValue:=False)> Protected m_IndividualRiskFilingPremium As Decimal
    <DataField("individual_risk_filing_explanation")> <DataMember(Name:="IndividualRiskFilingExplanation", EmitDefaultValue:=False)> Protected m_IndividualRiskFilingExplanation As String = String.Empty
    <DataMember(Name:="Address", EmitDefaultValue:=False)> Protected m_Address As Address
    <DataField("ctr_cov_eliminated")> <DataMember(Name:="ConsentToRateCoverageEliminated", EmitDefaultValue:=False)> Protected m_ConsentToRateCoverageEliminated As String = String.Empty
    <DataField("ctr_cov_involved")> <DataMember(Name:="ConsentToRateCoverageInvolved", EmitDefaultValue:=False)> Protected m_ConsentToRateCoverageInvolved As String = String.Empty
    <DataField("irf_prorata")> <DataMember(Name:="IRFProrata", EmitDefaultValue:=False)> Protected m_IRFProrata As Decimal
#End Region

#Region "Properties"
    Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
      Return "SafeDepositBoxNumber"
    End Function

    Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
      Return "safedepositbox_num"
    End Function

    Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithPackageUnitNum.SetParentNums
      Throw New NotImplementedException()
    End Sub
    Public Property LocationNum As Integer
      Get
        Return Me.m_LocationNum
      End Get
      Set(ByVal Value As Integer)
        MyBase.SetFieldValue(Of Integer)(Me.m_LocationNum, Value, "LocationNum", True)
      End Set
    End Property

    ''' <summary>
    ''' The change is recorded under "SafeDepositBoxNumber", the data member name, which is also
    ''' what ParentUnitNumPropertyName returns.
    ''' </summary>
    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
      Get
        If Me.m_SafeDepositBoxNumber Is Nothing Then
          Me.m_SafeDepositBoxNumber = New IdValue()
        End If
        Return Me.m_SafeDepositBoxNumber
      End Get
      Set(ByVal Value As IdValue)
        MyBase.SetFieldValue(Of IdValue)(Me.m_SafeDepositBoxNumber, Value, "SafeDepositBoxNumber", True)
      End Set
    End Property
    ''' <summary>
    ''' DisplayNum is a separate column from UnitNum. Setting one never changes the other.
    ''' </summary>
    Public Property DisplayNum As Int32 Implements IPDetObjWithPackageUnitNum.DisplayNum
      Get
        Return Me.m_SafeDepositBoxDisplayNumber
      End Get
      Set(ByVal Value As Int32)
        MyBase.SetFieldValue(Of Int32)(Me.m_SafeDepositBoxDisplayNumber, Value, "SafeDepositBoxDisplayNumber", True)
      End Set
    End Property

    Public Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
      Get
        Return Me.m_PackagePartNum
      End Get
      Set(ByVal Value As Integer)
        MyBase.SetFieldValue(Of Integer)(Me.m_PackagePartNum, Value, "PackagePartNum", True)
      End Set
    End Property

    ''' <summary>
    ''' Like UnitNum, this creates an empty IdValue on first read, after which the member is always
    ''' serialized.
    ''' </summary>
    Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
      Get
        If Me.m_PackageUnitNum Is Nothing Then
          Me.m_PackageUnitNum = New IdValue()
        End If
        Return Me.m_PackageUnitNum
      End Get
      Set(ByVal Value As IdValue)
        MyBase.SetFieldValue(Of IdValue)(Me.m_PackageUnitNum, Value, "PackageUnitNum", True)
      End Set
    End Property

    Public Property DepositoryName As String
      Get
        Return Me.m_DepositoryName
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_DepositoryName, Value, "DepositoryName", True)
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

    Public Property Limit As Decimal
      Get
        Return Me.m_Limit
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_Limit, Value, "Limit", True)
      End Set
    End Property

    Public Property Premium As Decimal
      Get
        Return Me.m_Premium
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_Premium, Value, "Premium", True)
      End Set
    End Property

    Public Property PremiumAnnual As Decimal
      Get
        Return Me.m_PremiumAnnual
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_PremiumAnnual, Value, "PremiumAnnual", True)
      End Set
    End Property

    Public Property PremiumGuaranteedRatePeriod As Decimal
      Get
        Return Me.m_PremiumGuaranteedRatePeriod
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_PremiumGuaranteedRatePeriod, Value, "PremiumGuaranteedRatePeriod", True)
      End Set
    End Property

    Public Property PremiumNormal As Decimal
      Get
        Return Me.m_PremiumNormal
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_PremiumNormal, Value, "PremiumNormal", True)
      End Set
    End Property

    Public Property Calc As String
      Get
        Return Me.m_Calc
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_Calc, Value, "Calc", True)
      End Set
    End Property

    Public Property ConsentToRatePremium As Decimal
      Get
        Return Me.m_ConsentToRatePremium
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_ConsentToRatePremium, Value, "ConsentToRatePremium", True)
      End Set
    End Property

    Public Property ConsentToRateExplanation As String
      Get
        Return Me.m_ConsentToRateExplanation
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_ConsentToRateExplanation, Value, "ConsentToRateExplanation", True)
      End Set
    End Property

    Public Property IndividualRiskFilingPremium As Decimal
      Get
        Return Me.m_IndividualRiskFilingPremium
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_IndividualRiskFilingPremium, Value, "IndividualRiskFilingPremium", True)
      End Set
    End Property

    Public Property IndividualRiskFilingExplanation As String
      Get
        Return Me.m_IndividualRiskFilingExplanation
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_IndividualRiskFilingExplanation, Value, "IndividualRiskFilingExplanation", True)
      End Set
    End Property

    Public Property Address As Address
      Get
        ' The getter never returns Nothing. After the first read m_Address is non-null, so the
        ' Address member is written out from then on, even when it is empty.
        If Me.m_Address Is Nothing Then
          Me.m_Address = New Address()
          ' The Address made on demand is marked unchanged, so reading the property does not count
          ' as an edit of this box.
          Me.m_Address.ResetIsChanged()
        End If

        Return Me.m_Address
      End Get
      Set(ByVal Value As Address)
        MyBase.SetFieldValue(Of Address)(Me.m_Address, Value, "Address", False)
      End Set
    End Property

    Public Property ConsentToRateCoverageEliminated As String
      Get
        Return Me.m_ConsentToRateCoverageEliminated
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_ConsentToRateCoverageEliminated, Value, "ConsentToRateCoverageEliminated", True)
      End Set
    End Property

    Public Property ConsentToRateCoverageInvolved As String
      Get
        Return Me.m_ConsentToRateCoverageInvolved
      End Get
      Set(ByVal Value As String)
        MyBase.SetFieldValue(Of String)(Me.m_ConsentToRateCoverageInvolved, Value, "ConsentToRateCoverageInvolved", True)
      End Set
    End Property

    Public Property IRFProrata As Decimal
      Get
        Return Me.m_IRFProrata
      End Get
      Set(ByVal Value As Decimal)
        MyBase.SetFieldValue(Of Decimal)(Me.m_IRFProrata, Value, "IRFProrata", True)
      End Set
    End Property

#End Region

#Region "Children"
    <NonSerialized> Private m_Children As Children(Of SafeDepositBox)
    ''' <summary>
    ''' Address is registered as a child. Its getter never returns Nothing, so this entry always
    ''' yields an object, unlike Name on ResidentName.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          m_Children = New Children(Of SafeDepositBox)(MyBase.Children)
          m_Children.Add("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

#Region "CustomSerialization"
    ''' <summary>
    ''' Same rule as the equipment hooks: blank or whitespace-only text becomes Nothing so that
    ''' EmitDefaultValue:=False omits it from the payload.
    ''' </summary>
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(Me.m_DepositoryName) Then Me.m_DepositoryName = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
      ' m_Calc has no initializer, so it is Nothing on a new box until a serialization or
      ' deserialization pass sets it to String.Empty.
      If String.IsNullOrWhiteSpace(Me.m_Calc) Then Me.m_Calc = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ConsentToRateExplanation) Then Me.m_ConsentToRateExplanation = Nothing
      If String.IsNullOrWhiteSpace(Me.m_IndividualRiskFilingExplanation) Then Me.m_IndividualRiskFilingExplanation = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ConsentToRateCoverageEliminated) Then Me.m_ConsentToRateCoverageEliminated = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ConsentToRateCoverageInvolved) Then Me.m_ConsentToRateCoverageInvolved = Nothing
    End Sub

    ''' <summary>
    ''' Restores String.Empty on this object after writing. A DepositoryName of "  " is therefore ""
    ''' from here on.
    ''' </summary>
    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      If Me.m_DepositoryName Is Nothing Then Me.m_DepositoryName = String.Empty
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
      If Me.m_Calc Is Nothing Then Me.m_Calc = String.Empty
      If Me.m_ConsentToRateExplanation Is Nothing Then Me.m_ConsentToRateExplanation = String.Empty
      If Me.m_IndividualRiskFilingExplanation Is Nothing Then Me.m_IndividualRiskFilingExplanation = String.Empty
      If Me.m_ConsentToRateCoverageEliminated Is Nothing Then Me.m_ConsentToRateCoverageEliminated = String.Empty
      If Me.m_ConsentToRateCoverageInvolved Is Nothing Then Me.m_ConsentToRateCoverageInvolved = String.Empty
    End Sub

    ''' <summary>
    ''' Members that were omitted arrive as Nothing. These lines give them the same String.Empty
    ''' defaults the field initializers give a new object, and give Calc one as well.
    ''' </summary>
    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      If Me.m_DepositoryName Is Nothing Then Me.m_DepositoryName = String.Empty
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
      If Me.m_Calc Is Nothing Then Me.m_Calc = String.Empty
      If Me.m_ConsentToRateExplanation Is Nothing Then Me.m_ConsentToRateExplanation = String.Empty
      If Me.m_IndividualRiskFilingExplanation Is Nothing Then Me.m_IndividualRiskFilingExplanation = String.Empty
      If Me.m_ConsentToRateCoverageEliminated Is Nothing Then Me.m_ConsentToRateCoverageEliminated = String.Empty
      If Me.m_ConsentToRateCoverageInvolved Is Nothing Then Me.m_ConsentToRateCoverageInvolved = String.Empty
    End Sub

#End Region
  End Class
#End Region

End Namespace
