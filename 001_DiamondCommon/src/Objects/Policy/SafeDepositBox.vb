' Holds one safe deposit box of a location, keyed by policy, image, location and box numbers. It
' carries a separate display number, package numbers, a limit, several premium figures, and
' consent-to-rate and individual-risk-filing details. Each setter passes its value to
' SetFieldValue, and the two IdValue getters and the Address getter create their object on first
' read. The Address travels in messages and is listed in Children instead of being mapped to a
' column. Three serialization callbacks leave blank text out of the output but keep the text
' fields non-null in memory.
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

#Region "Location - SafeDepositBox"
  <Serializable, DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  <Attributes.DataTable("Connection_Company", "SafeDepositBox", "", "policy_id", "policyimage_num", "location_num", "safedepositbox_num")>
  Public Class SafeDepositBox : Inherits InsPolicyDetailTableObject : Implements IPDetObjWithPackageUnitNum

#Region "Fields"
    ''' <summary>
    ''' A plain Integer, unlike the IdValue location numbers of ResidentName and
    ''' RvWatercraftEquipment, so there is no lazy creation and a new box has location 0 until it is
    ''' set.
    ''' </summary>
    <DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> Protected m_LocationNum As Integer
    ''' <summary>
    ''' Backs UnitNum. safedepositbox_num is the last key column in the DataTable attribute, so it
    ''' identifies the box within its location.
    ''' </summary>
    <DataField("safedepositbox_num")> <DataMember(Name:="SafeDepositBoxNumber", EmitDefaultValue:=False)> Protected m_SafeDepositBoxNumber As IdValue
    ''' <summary>
    ''' Separate from the key column. DisplayNum reads and writes only this field, so changing
    ''' DisplayNum never touches safedepositbox_num.
    ''' </summary>
    <DataField("safedepositbox_display_num")> <DataMember(Name:="SafeDepositBoxDisplayNumber", EmitDefaultValue:=False)> Protected m_SafeDepositBoxDisplayNumber As Int32
    <DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
    <DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
    <DataField("depository_name")> <DataMember(Name:="DepositoryName", EmitDefaultValue:=False)> Protected m_DepositoryName As String = String.Empty
    <DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Protected m_Description As String = String.Empty
    ''' <summary>
    ''' The decimal amounts default to 0. With EmitDefaultValue False, a 0 is omitted when
    ''' serialized and reads back as 0, so unlike the strings these fields need no callback.
    ''' </summary>
    <DataField("limit")> <DataMember(Name:="Limit", EmitDefaultValue:=False)> Protected m_Limit As Decimal
    ''' <summary>
    ''' Premium, PremiumAnnual, PremiumGuaranteedRatePeriod and PremiumNormal are separate stored
    ''' columns. Nothing in this class computes one of them from another, so each must be set on its
    ''' own.
    ''' </summary>
    <DataField("premium")> <DataMember(Name:="Premium", EmitDefaultValue:=False)> Protected m_Premium As Decimal
    <DataField("premium_annual")> <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> Protected m_PremiumAnnual As Decimal
    <DataField("premium_guaranteed_rate_period")> <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> Protected m_PremiumGuaranteedRatePeriod As Decimal
    <DataField("premium_normal")> <DataMember(Name:="PremiumNormal", EmitDefaultValue:=False)> Protected m_PremiumNormal As Decimal
    ''' <summary>
    ''' Unlike the other strings, m_Calc has no initializer. Calc therefore returns Nothing on a new
    ''' box until a serialization pass or deserialization sets it to String.Empty.
    ''' </summary>
    <DataField("calc")> <DataMember(Name:="Calc", EmitDefaultValue:=False)> Protected m_Calc As String
    ''' <summary>
    ''' The consent-to-rate premium, its explanation and the two ctr_cov columns are stored as
    ''' given. This class applies no check between them.
    ''' </summary>
    <DataField("consenttorate_premium")> <DataMember(Name:="ConsentToRatePremium", EmitDefaultValue:=False)> Protected m_ConsentToRatePremium As Decimal
    <DataField("consenttorate_explanation")> <DataMember(Name:="ConsentToRateExplanation", EmitDefaultValue:=False)> Protected m_ConsentToRateExplanation As String = String.Empty
    <DataField("individual_risk_filing_premium")> <DataMember(Name:="IndividualRiskFilingPremium", EmitDefaultValue:=False)> Protected m_IndividualRiskFilingPremium As Decimal
    <DataField("individual_risk_filing_explanation")> <DataMember(Name:="IndividualRiskFilingExplanation", EmitDefaultValue:=False)> Protected m_IndividualRiskFilingExplanation As String = String.Empty
    ''' <summary>
    ''' Has no DataField, so the Address is not a column of the SafeDepositBox table. It travels in
    ''' messages and is reached through the "Address" entry of Children.
    ''' </summary>
    <DataMember(Name:="Address", EmitDefaultValue:=False)> Protected m_Address As Address
    <DataField("ctr_cov_eliminated")> <DataMember(Name:="ConsentToRateCoverageEliminated", EmitDefaultValue:=False)> Protected m_ConsentToRateCoverageEliminated As String = String.Empty
    <DataField("ctr_cov_involved")> <DataMember(Name:="ConsentToRateCoverageInvolved", EmitDefaultValue:=False)> Protected m_ConsentToRateCoverageInvolved As String = String.Empty
    <DataField("irf_prorata")> <DataMember(Name:="IRFProrata", EmitDefaultValue:=False)> Protected m_IRFProrata As Decimal
#End Region

#Region "Properties"
    ''' <summary>
    ''' Returns the same property name that the UnitNum setter passes to SetFieldValue, and pairs
    ''' with ParentUnitNumFieldName for the matching column.
    ''' </summary>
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

    Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
      Get
        ' The first read creates and stores an empty IdValue without going through SetFieldValue,
        ' so callers can set its members without a null check.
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
    ''' Implements DisplayNum over the display column, while UnitNum keeps the key number. The two
    ''' can differ for the same box.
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

    Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
      Get
        ' Follows the same lazy pattern as UnitNum, so PackageUnitNum is never Nothing when read.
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
        If Me.m_Address Is Nothing Then
          ' The new Address has ResetIsChanged called on it right away, so a read alone does not
          ' leave a default Address looking edited.
          Me.m_Address = New Address()
          Me.m_Address.ResetIsChanged()
        End If

        Return Me.m_Address
      End Get
      Set(ByVal Value As Address)
        ' Passes False as the last argument of SetFieldValue, as RvWatercraftEquipment does for
        ' Coverages, unlike the True passed by the scalar setters here.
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
    ''' <summary>
    ''' Not serialized and built on first use, so a deserialized copy rebuilds it from
    ''' MyBase.Children the first time it is asked for.
    ''' </summary>
    <NonSerialized> Private m_Children As Children(Of SafeDepositBox)
    Public Overrides ReadOnly Property Children As Children
      Get
        If m_Children Is Nothing Then
          m_Children = New Children(Of SafeDepositBox)(MyBase.Children)
          ' Adds Address with getter and setter lambdas, so code that walks Children can read and
          ' replace the Address child of any box.
          m_Children.Add("Address", Function(x) x.Address, Sub(x, y) x.Address = y)
        End If
        Return m_Children
      End Get
    End Property

#End Region

#Region "CustomSerialization"
    <OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Blank or whitespace-only strings become Nothing just before writing. With EmitDefaultValue
      ' False, they are then left out of the output.
      If String.IsNullOrWhiteSpace(Me.m_DepositoryName) Then Me.m_DepositoryName = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
      If String.IsNullOrWhiteSpace(Me.m_Calc) Then Me.m_Calc = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ConsentToRateExplanation) Then Me.m_ConsentToRateExplanation = Nothing
      If String.IsNullOrWhiteSpace(Me.m_IndividualRiskFilingExplanation) Then Me.m_IndividualRiskFilingExplanation = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ConsentToRateCoverageEliminated) Then Me.m_ConsentToRateCoverageEliminated = Nothing
      If String.IsNullOrWhiteSpace(Me.m_ConsentToRateCoverageInvolved) Then Me.m_ConsentToRateCoverageInvolved = Nothing
    End Sub

    <OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' After writing, each Nothing becomes String.Empty again. For example, a DepositoryName of "
      ' " is written as absent and is kept as "" in memory afterward, not as the original space.
      If Me.m_DepositoryName Is Nothing Then Me.m_DepositoryName = String.Empty
      If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
      If Me.m_Calc Is Nothing Then Me.m_Calc = String.Empty
      If Me.m_ConsentToRateExplanation Is Nothing Then Me.m_ConsentToRateExplanation = String.Empty
      If Me.m_IndividualRiskFilingExplanation Is Nothing Then Me.m_IndividualRiskFilingExplanation = String.Empty
      If Me.m_ConsentToRateCoverageEliminated Is Nothing Then Me.m_ConsentToRateCoverageEliminated = String.Empty
      If Me.m_ConsentToRateCoverageInvolved Is Nothing Then Me.m_ConsentToRateCoverageInvolved = String.Empty
    End Sub

    <OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' Field initializers do not run during deserialization, so a member missing from the message
      ' would stay Nothing. This sets each of the seven text fields to String.Empty in that case.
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
