' Holds the result of a protection-class lookup for one address: the address parts, a list of
' candidate protection-class entries weighted by percent, and a BCEG record.
' FillLocationWithBestMatch copies the best entry into a Location: it picks the highest percent,
' and for a split entry it chooses between its two ids by distance to a hydrant. The PPCObject
' base declares that fill contract, and Children registers PPCs and BCEG as named child accessors.
' Each class with string fields uses the same three serialization callbacks: blank strings become
' Nothing before writing so they are omitted, and become empty strings again afterwards and after
' reading. ListItem adds a lookup code to ComboData with the same blank-string handling.
#Region "Imports"

Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Reflection
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Enums

#End Region

Namespace Objects

#Region "ISOPassportPPC Class"

  ''' <summary>
  ''' Represents the Insurance Services Office - Passport service
  ''' </summary>
  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Partial Public Class ISOPassportPPC
    Inherits PPCObject

#Region "Fields"

    ''' <summary>
    ''' These fields carry no DataMember themselves. The matching properties below carry it, so the
    ''' contract reads and writes them through the getters and setters.
    ''' </summary>
    Private m_StreetNum As String = String.Empty
    Private m_StreetName As String = String.Empty
    Private m_City As String = String.Empty
    Private m_StateId As Integer
    Private m_Zip As String = String.Empty
    Private m_County As String = String.Empty
    Private m_PPCMatchTypeId As Integer

    ''' <summary>
    ''' Here the field carries the DataMember, while the BCEG property does not.
    ''' </summary>
    <DataMember(Name:="BCEG", EmitDefaultValue:=False)> _
    Protected m_BCEG As ISOPassportBCEG


    ''' <summary>
    ''' Excluded from serialization. The Children property rebuilds it lazily on first access,
    ''' including after deserialization.
    ''' </summary>
    <NonSerialized()> _
    Private m_Children As Children(Of ISOPassportPPC)

#End Region

#Region "Constructor"

    Public Sub New()
      MyBase.New()
    End Sub

#End Region

#Region "Properties"

    <DataMember([Name]:="StreetNum", EmitDefaultValue:=False)> _
    Public Property StreetNum() As String
      Get
        Return m_StreetNum
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_StreetNum, value, "StreetNum", True)
      End Set
    End Property

    <DataMember([Name]:="StreetName", EmitDefaultValue:=False)> _
    Public Property StreetName() As String
      Get
        Return m_StreetName
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_StreetName, value, "StreetName", True)
      End Set
    End Property

    <DataMember([Name]:="City", EmitDefaultValue:=False)> _
    Public Property City() As String
      Get
        Return m_City
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_City, value, "City", True)
      End Set
    End Property

    <DataMember([Name]:="StateId", EmitDefaultValue:=False)> _
    Public Property StateId() As Integer
      Get
        Return m_StateId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_StateId, value, "StateId", True)
      End Set
    End Property

    <DataMember([Name]:="Zip", EmitDefaultValue:=False)> _
    Public Property Zip() As String
      Get
        Return m_Zip
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_Zip, value, "Zip", True)
      End Set
    End Property

    <DataMember([Name]:="County", EmitDefaultValue:=False)> _
    Public Property County() As String
      Get
        ' Only this getter guards against Nothing. The other address getters return the field as
        ' stored.
        If m_County Is Nothing Then m_County = String.Empty
        Return m_County
      End Get
      Set(ByVal value As String)
        SetFieldValue(m_County, value, "County", True)
      End Set
    End Property

    <DataMember([Name]:="PPCMatchTypeId", EmitDefaultValue:=False)> _
    Public Property PPCMatchTypeId() As Integer
      Get
        Return m_PPCMatchTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue(m_PPCMatchTypeId, value, "PPCMatchTypeId", True)
      End Set
    End Property

    Protected m_PPCs As InsCollection(Of ISOPassportPPCEntity)

    <DataMember([Name]:="PPCs", EmitDefaultValue:=False)> _
    Public Overloads Property PPCs() As InsCollection(Of ISOPassportPPCEntity)
      Get
        ' Because the getter always creates a collection, callers and the serializer reading PPCs
        ' never get Nothing, even when no entries were set.
        If m_PPCs Is Nothing Then
          m_PPCs = New InsCollection(Of ISOPassportPPCEntity)()
        End If

        Return m_PPCs
      End Get
      Set(ByVal value As InsCollection(Of ISOPassportPPCEntity))
        SetFieldValue(m_PPCs, value, "PPCs", False)
      End Set
    End Property

    Public Property BCEG() As ISOPassportBCEG
      Get
        Return m_BCEG
      End Get
      Set(ByVal value As ISOPassportBCEG)
        SetFieldValue2(m_BCEG, value, "BCEG", True)
      End Set
    End Property

    ''' <summary>
    ''' Counts the entries whose percent equals the maximum and reports a tie when there are two or
    ''' more. For percents 40, 40, 20 the maximum is 40 and the count is 2, so the result is True.
    ''' For 60, 40 it is False. Equality is exact on Double values.
    ''' </summary>
    Public ReadOnly Property HasTiedHighestPPCs() As Boolean
      Get
        If m_PPCs Is Nothing OrElse m_PPCs.Count = 0 Then
          Return False
        Else
          Dim highestPPCPercent As Double = getHighestPPCPercentage()
          Dim highestCtr As Integer = 0

          For Each ppc As ISOPassportPPCEntity In m_PPCs
            If ppc.Percent = highestPPCPercent Then
              highestCtr += 1
            End If
          Next

          Return (highestCtr > 1)
        End If
      End Get
    End Property

#End Region

#Region "Methods"

    Public Overrides Sub FillAddress(ByRef address As Address)
      address.HouseNumber = m_StreetNum
      address.StreetName = m_StreetName
      address.City = m_City
      address.StateId = m_StateId
      address.Zip = m_Zip
      address.County = m_County
    End Sub


    ''' <summary>
    ''' The flag, the zeroed system-generated id and the match type are written before the list is
    ''' checked, so the location is updated even when False is returned for an empty list. The
    ''' method assumes location.Address is set.
    ''' </summary>
    Public Overrides Function FillLocationWithBestMatch(ByRef location As Location) As Boolean
      location.ExtendedProperties("PPCInfoUpdatedBySystem") = True
      location.ProtectionClassSystemGeneratedId = 0
      location.PPCMatchTypeId = PPCMatchTypeId

      If m_PPCs Is Nothing OrElse m_PPCs.Count = 0 Then
        Return False
      Else
        ' Starts from the first entry and scans the rest. The strict > below keeps the earliest
        ' entry on ties: for percents 30, 50, 50 the second entry wins.
        Dim bestPPCEntity As ISOPassportPPCEntity = m_PPCs(0)

        For i As Integer = 1 To m_PPCs.Count - 1
          If m_PPCs(i).Percent > bestPPCEntity.Percent Then
            bestPPCEntity = m_PPCs(i)
          End If
        Next

        '-- Check if PPC is split
        If bestPPCEntity.HasSplitPPC() Then
          'If PPC is split, check FeetToHydrant
          'If FeetToHydrant is less than 1000, pick the PPCValue1 and PPCId1
          'If FeetToHydrant is equal to 1000 or more, pick the PPCValue2 and PPCId2
          If bestPPCEntity.FeetToHydrant < 1000 Then
            location.ProtectionClassId = bestPPCEntity.PPCId1
            location.ProtectionClassSystemGeneratedId = bestPPCEntity.PPCId1
          Else
            location.ProtectionClassId = bestPPCEntity.PPCId2
            location.ProtectionClassSystemGeneratedId = bestPPCEntity.PPCId2
          End If
        Else
          location.ProtectionClassId = bestPPCEntity.PPCId1
          location.ProtectionClassSystemGeneratedId = bestPPCEntity.PPCId1
        End If

        ' These fire-department values come from the chosen entry whether or not it is split.
        location.FireStationDistance = bestPPCEntity.MilesToDept
        location.FireDistrictName = bestPPCEntity.FireDistrictName
        location.SubscriptionToFireDept = bestPPCEntity.IsFireSubscription

        ' The geocode holder is created on demand so the statistical placement indicator always
        ' has somewhere to be written.
        If location.Address.GeoCodeInfo Is Nothing Then
          location.Address.GeoCodeInfo = New Diamond.Common.Objects.GeoCode.GeoCodeInformation()
        End If

        location.Address.GeoCodeInfo.StatisticalPlacementIndicator = bestPPCEntity.StatisticalPlacementIndicator

        Return True
      End If
    End Function

    ''' <summary>
    ''' Applies the same split rule as FillLocationWithBestMatch but returns the display value,
    ''' trimmed. For example, "A " becomes "A". Trim needs the chosen value to be non-Nothing, which
    ''' the entity's initializers and callbacks provide.
    ''' </summary>
    Private Function GetPPCValue(ppc As ISOPassportPPCEntity) As String
      Dim returnValue As String = String.Empty
      'Check if ppc and ppcId are split
      'If ppc and ppcId are split, check FeetToHydrant
      'If FeetToHydrant is less than 1000, pick ppcValue1
      'If FeeToHydrant is equal to or more than 1000, pick ppcValue2
      If ppc.HasSplitPPC() Then
        If ppc.FeetToHydrant < 1000 Then
          returnValue = ppc.PPCValue1.Trim()
        Else
          returnValue = ppc.PPCValue2.Trim()
        End If
      Else
        returnValue = ppc.PPCValue1.Trim()
      End If
      Return returnValue
    End Function

    Private Function getHighestPPCPercentage() As Double
      ' Starts at 0, so an empty or missing list gives 0 and the result is never negative. If
      ' every percent is 0, each entry matches this maximum in HasTiedHighestPPCs.
      Dim highestPercent As Double = 0

      If m_PPCs IsNot Nothing Then
        For Each ppc As ISOPassportPPCEntity In m_PPCs
          If ppc.Percent > highestPercent Then
            highestPercent = ppc.Percent
          End If
        Next
      End If

      Return highestPercent
    End Function

#End Region

#Region "Serialization Declarations"

    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Blank address parts become Nothing so EmitDefaultValue:=False leaves them out of the
      ' output.
      If String.IsNullOrWhiteSpace(m_StreetNum) Then
        m_StreetNum = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_StreetName) Then
        m_StreetName = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_City) Then
        m_City = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_Zip) Then
        m_Zip = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_County) Then
        m_County = Nothing
      End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Puts the empty-string defaults back after writing, because the object stays in use.
      If m_StreetNum Is Nothing Then
        m_StreetNum = String.Empty
      End If

      If m_StreetName Is Nothing Then
        m_StreetName = String.Empty
      End If

      If m_City Is Nothing Then
        m_City = String.Empty
      End If

      If m_Zip Is Nothing Then
        m_Zip = String.Empty
      End If

      If m_County Is Nothing Then
        m_County = String.Empty
      End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' Parts omitted from the incoming data arrive as Nothing and are normalised to empty here.
      If m_StreetNum Is Nothing Then
        m_StreetNum = String.Empty
      End If

      If m_StreetName Is Nothing Then
        m_StreetName = String.Empty
      End If

      If m_City Is Nothing Then
        m_City = String.Empty
      End If

      If m_Zip Is Nothing Then
        m_Zip = String.Empty
      End If

      If m_County Is Nothing Then
        m_County = String.Empty
      End If
    End Sub


#End Region


#Region "Children Windows"

    ''' <summary>
    ''' Built once and cached. It wraps the base class's children and adds PPCs and BCEG by name,
    ''' with lambdas that get and set each through its property.
    ''' </summary>
    Public Overrides ReadOnly Property Children() As Children
      Get
        If m_Children Is Nothing Then
          m_Children = New Children(Of ISOPassportPPC)(MyBase.Children)

          m_Children.Add(Of InsCollection(Of ISOPassportPPCEntity))("PPCs", Function(x) x.PPCs, Sub(x, y) x.PPCs = y)
          m_Children.Add(Of ISOPassportBCEG)("BCEG", Function(x) x.BCEG, Sub(x, y) x.BCEG = y)
        End If

        Return m_Children
      End Get
    End Property

#End Region

#Region "ISOPassportPPCEntity"
    ''' <summary>
    ''' Represents the Insurance Services Office - Passport Protection Class Code data service entity type
    ''' </summary>
    Public Class ISOPassportPPCEntity
      Inherits InsObject

#Region "Fields"

      ''' <summary>
      ''' This field has no initializer, so a new entity holds Nothing here until it is assigned or
      ''' until a serialization callback sets it to empty.
      ''' </summary>
      Private m_FireDistrictName As String
      Private m_IsFireSubscription As Boolean
      Private m_FeetToHydrant As Integer
      Private m_MilesToDept As Integer

      Private m_PPCValue1 As String = String.Empty
      Private m_PPCId1 As Integer
      Private m_PPCValue2 As String = String.Empty
      Private m_PPCId2 As Integer
      ''' <summary>
      ''' The parent compares this value with &gt; to choose the best entry and with = to detect
      ''' ties.
      ''' </summary>
      Private m_Percent As Double
      Private m_StatisticalPlacementIndicator As String = String.Empty
      Private m_OriginalPPCValue As String = String.Empty

#End Region

#Region "Properties"

      <DataMember([Name]:="FireDistrictName", EmitDefaultValue:=False)> _
      Public Property FireDistrictName() As String
        Get
          Return m_FireDistrictName
        End Get
        Set(ByVal value As String)
          SetFieldValue(m_FireDistrictName, value, "FireDistrictName", True)
        End Set
      End Property

      <DataMember([Name]:="IsFireSubscription", EmitDefaultValue:=False)> _
      Public Property IsFireSubscription() As Boolean
        Get
          Return m_IsFireSubscription
        End Get
        Set(ByVal value As Boolean)
          SetFieldValue(m_IsFireSubscription, value, "IsFireSubscription", True)
        End Set
      End Property

      <DataMember([Name]:="FeetToHydrant", EmitDefaultValue:=False)> _
      Public Property FeetToHydrant() As Integer
        Get
          Return m_FeetToHydrant
        End Get
        Set(ByVal value As Integer)
          SetFieldValue(m_FeetToHydrant, value, "FeetToHydrant", True)
        End Set
      End Property

      <DataMember([Name]:="MilesToDept", EmitDefaultValue:=False)> _
      Public Property MilesToDept() As Integer
        Get
          Return m_MilesToDept
        End Get
        Set(ByVal value As Integer)
          SetFieldValue(m_MilesToDept, value, "MilesToDept", True)
        End Set
      End Property

      <DataMember([Name]:="PPCValue1", EmitDefaultValue:=False)> _
      Public Property PPCValue1() As String
        Get
          Return m_PPCValue1
        End Get
        Set(ByVal value As String)
          SetFieldValue(m_PPCValue1, value, "PPCValue1", True)
        End Set
      End Property

      <DataMember([Name]:="PPCId1", EmitDefaultValue:=False)>
      Public Property PPCId1() As Integer
        Get
          Return m_PPCId1
        End Get
        Set(ByVal value As Integer)
          SetFieldValue(m_PPCId1, value, "PPCId1", True)
        End Set
      End Property

      <DataMember([Name]:="PPCValue2", EmitDefaultValue:=False)> _
      Public Property PPCValue2() As String
        Get
          Return m_PPCValue2
        End Get
        Set(ByVal value As String)
          SetFieldValue(m_PPCValue2, value, "PPCValue2", True)
        End Set
      End Property

      <DataMember([Name]:="PPCId2", EmitDefaultValue:=False)>
      Public Property PPCId2() As Integer
        Get
          Return m_PPCId2
        End Get
        Set(ByVal value As Integer)
          SetFieldValue(m_PPCId2, value, "PPCId2", True)
        End Set
      End Property

      <DataMember([Name]:="Percent", EmitDefaultValue:=False)> _
      Public Property Percent() As Double
        Get
          Return m_Percent
        End Get
        Set(ByVal value As Double)
          SetFieldValue(m_Percent, value, "Percent", True)
        End Set
      End Property

      <DataMember([Name]:="StatisticalPlacementIndicator", EmitDefaultValue:=False)>
      Public Property StatisticalPlacementIndicator() As String
        Get
          Return m_StatisticalPlacementIndicator
        End Get
        Set(ByVal value As String)
          SetFieldValue(m_StatisticalPlacementIndicator, value, "StatisticalPlacementIndicator", True)
        End Set
      End Property

      <DataMember([Name]:="OriginalPPCValue", EmitDefaultValue:=False)>
      Public Property OriginalPPCValue() As String
        Get
          Return m_OriginalPPCValue
        End Get
        Set(ByVal value As String)
          SetFieldValue(m_OriginalPPCValue, value, "OriginalPPCValue", True)
        End Set
      End Property

#End Region

#Region "Methods"

      ''' <summary>
      ''' VB treats Nothing as "" in &lt;&gt;, so both mean not split. A whitespace-only PPCValue2
      ''' such as " " counts as split.
      ''' </summary>
      Public Function HasSplitPPC() As Boolean
        Return PPCValue2 <> ""
      End Function
#End Region

#Region "Serialization Declarations"

      <System.Runtime.Serialization.OnSerializing()>
      Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        ' Same pattern as the parent: blank strings are set to Nothing so they are omitted from
        ' the output.
        If String.IsNullOrWhiteSpace(m_FireDistrictName) Then
          m_FireDistrictName = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PPCValue1) Then
          m_PPCValue1 = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_PPCValue2) Then
          m_PPCValue2 = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_StatisticalPlacementIndicator) Then
          m_StatisticalPlacementIndicator = Nothing
        End If

        If String.IsNullOrWhiteSpace(m_OriginalPPCValue) Then
          m_OriginalPPCValue = Nothing
        End If
      End Sub

      <System.Runtime.Serialization.OnSerialized()>
      Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        ' Restores the empty defaults after writing so HasSplitPPC and the Trim calls in the
        ' parent see strings rather than Nothing.
        If m_FireDistrictName Is Nothing Then
          m_FireDistrictName = String.Empty
        End If

        If m_PPCValue1 Is Nothing Then
          m_PPCValue1 = String.Empty
        End If

        If m_PPCValue2 Is Nothing Then
          m_PPCValue2 = String.Empty
        End If

        If m_StatisticalPlacementIndicator Is Nothing Then
          m_StatisticalPlacementIndicator = String.Empty
        End If

        If m_OriginalPPCValue Is Nothing Then
          m_OriginalPPCValue = String.Empty
        End If
      End Sub

      <System.Runtime.Serialization.OnDeserialized()>
      Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        ' Fields missing from the incoming data are reset to empty, including m_FireDistrictName,
        ' which starts as Nothing on a new instance.
        If m_FireDistrictName Is Nothing Then
          m_FireDistrictName = String.Empty
        End If

        If m_PPCValue1 Is Nothing Then
          m_PPCValue1 = String.Empty
        End If

        If m_PPCValue2 Is Nothing Then
          m_PPCValue2 = String.Empty
        End If

        If m_StatisticalPlacementIndicator Is Nothing Then
          m_StatisticalPlacementIndicator = String.Empty
        End If

        If m_OriginalPPCValue Is Nothing Then
          m_OriginalPPCValue = String.Empty
        End If
      End Sub

#End Region

    End Class
#End Region

  End Class

  ''' <summary>
  ''' Represents the Insurance Services Office - Passport BCEG
  ''' </summary>
  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  <System.Diagnostics.DebuggerDisplay("Matched BCEG Type Id {MatchedBCEGTypeId} (Year {Year} | PersonalCode {PersonalCode} | CommercialCode {CommercialCode})")>
  Public Class ISOPassportBCEG
    Inherits InsObject

#Region "Fields"

    ''' <summary>
    ''' These string fields have no initializers, so a newly constructed BCEG holds Nothing until it
    ''' is assigned or passes through the serialization callbacks.
    ''' </summary>
    <DataMember(Name:="CommercialCode", EmitDefaultValue:=False)> _
    Protected m_CommercialCode As String

    <DataMember(Name:="County", EmitDefaultValue:=False)> _
    Protected m_County As String

    <DataMember(Name:="FIPS", EmitDefaultValue:=False)> _
    Protected m_FIPS As String

    <DataMember(Name:="Jurisdiction", EmitDefaultValue:=False)> _
    Protected m_Jurisdiction As String

    <DataMember(Name:="MatchedBCEGTypeId", EmitDefaultValue:=False)> _
    Protected m_MatchedBCEGTypeId As Integer

    <DataMember(Name:="PersonalCode", EmitDefaultValue:=False)> _
    Protected m_PersonalCode As String

    <DataMember([Name]:="Year", EmitDefaultValue:=False)> _
    Protected m_Year As Integer

#End Region

#Region "Constructor"
    Public Sub New()
      MyBase.New()
    End Sub

#End Region

#Region "Properties"

    Public Property CommercialCode() As String
      Get
        Return m_CommercialCode
      End Get
      Set(ByVal value As String)
        SetFieldValue2(m_CommercialCode, value, "CommercialCode", True)
      End Set
    End Property

    Public Property County() As String
      Get
        Return m_County
      End Get
      Set(ByVal value As String)
        SetFieldValue2(m_County, value, "County", True)
      End Set
    End Property

    Public Property FIPS() As String
      Get
        Return m_FIPS
      End Get
      Set(ByVal value As String)
        SetFieldValue2(m_FIPS, value, "FIPS", True)
      End Set
    End Property

    Public Property Jurisdiction() As String
      Get
        Return m_Jurisdiction
      End Get
      Set(ByVal value As String)
        SetFieldValue2(m_Jurisdiction, value, "Jurisdiction", True)
      End Set
    End Property

    Public Property MatchedBCEGTypeId() As Integer
      Get
        Return m_MatchedBCEGTypeId
      End Get
      Set(ByVal value As Integer)
        SetFieldValue2(m_MatchedBCEGTypeId, value, "MatchedBCEGTypeId", True)
      End Set
    End Property

    Public Property PersonalCode() As String
      Get
        Return m_PersonalCode

      End Get
      Set(ByVal value As String)
        SetFieldValue2(m_PersonalCode, value, "PersonalCode", True)
      End Set
    End Property

    Public Property Year() As Integer
      Get
        Return m_Year
      End Get
      Set(ByVal value As Integer)
        SetFieldValue2(m_Year, value, "Year", True)
      End Set
    End Property

#End Region


#Region "Serialization Declarations"

    ''' <summary>
    ''' The runtime picks these callbacks by their attributes, not by the order they are declared
    ''' in, so this one still runs after reading.
    ''' </summary>
    <System.Runtime.Serialization.OnDeserialized()>
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      'Backward compatibility for old serialized objects
      If m_CommercialCode Is Nothing Then
        m_CommercialCode = String.Empty
      End If

      If m_County Is Nothing Then
        m_County = String.Empty
      End If

      If m_FIPS Is Nothing Then
        m_FIPS = String.Empty
      End If

      If m_Jurisdiction Is Nothing Then
        m_Jurisdiction = String.Empty
      End If

      If m_PersonalCode Is Nothing Then
        m_PersonalCode = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' Runs after writing, undoing the Nothing values set by OnSerializingMethod below.
    ''' </summary>
    <System.Runtime.Serialization.OnSerialized()>
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      'Backward compatibility for old serialized objects
      If m_CommercialCode Is Nothing Then
        m_CommercialCode = String.Empty
      End If

      If m_County Is Nothing Then
        m_County = String.Empty
      End If

      If m_FIPS Is Nothing Then
        m_FIPS = String.Empty
      End If

      If m_Jurisdiction Is Nothing Then
        m_Jurisdiction = String.Empty
      End If

      If m_PersonalCode Is Nothing Then
        m_PersonalCode = String.Empty
      End If
    End Sub

    ''' <summary>
    ''' Blank codes become Nothing before writing so EmitDefaultValue:=False omits them.
    ''' </summary>
    <System.Runtime.Serialization.OnSerializing()>
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      If String.IsNullOrWhiteSpace(m_CommercialCode) Then
        m_CommercialCode = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_County) Then
        m_County = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_FIPS) Then
        m_FIPS = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_Jurisdiction) Then
        m_Jurisdiction = Nothing
      End If

      If String.IsNullOrWhiteSpace(m_PersonalCode) Then
        m_PersonalCode = Nothing
      End If
    End Sub

#End Region

  End Class

  ''' <summary>
  ''' Abstract base for protection-class results. Subclasses must say how to fill an Address and how
  ''' to copy their best match into a Location.
  ''' </summary>
  <Serializable()>
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
  Public MustInherit Class PPCObject
    Inherits InsObject


#Region "Fields"

    ''' <summary>
    ''' Carries no DataMember, so the data contract leaves it out. Its setter assigns directly
    ''' instead of calling SetFieldValue.
    ''' </summary>
    Private m_UseImpHook As Boolean = False

#End Region

#Region "Properties"

    Public Property UseImpHook() As Boolean
      Get
        Return m_UseImpHook
      End Get
      Set
        m_UseImpHook = Value
      End Set
    End Property

#End Region

#Region "Methods"

    Public MustOverride Sub FillAddress(ByRef address As Address)
    ''' <summary>
    ''' Implementations return whether a match was applied. ISOPassportPPC returns False when it has
    ''' no entries.
    ''' </summary>
    Public MustOverride Function FillLocationWithBestMatch(ByRef location As Diamond.Common.Objects.Policy.Location) As Boolean

#End Region

  End Class

#End Region

#Region "List Item Class"
  ''' <summary>
  ''' Represents generic Code Lookup items
  ''' </summary>
  <Serializable()> _
  <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
  Public Class ListItem
    Inherits ComboData
#Region "Fields"
    ''' <summary>
    ''' Code lookup code type
    ''' </summary>
    <DataMember(Name:="Code", EmitDefaultValue:=False)> _
    Protected m_Code As String = String.Empty

#End Region

#Region "Properties"

    ''' <summary>
    ''' Code lookup code type
    ''' </summary>
    Public Property Code() As String
      Get
        Return m_Code
      End Get
      Set(ByVal value As String)
        ' Assigns directly without SetFieldValue, so no change check is made.
        m_Code = value
      End Set
    End Property

#End Region

#Region "Serialization Declarations"

    <System.Runtime.Serialization.OnSerializing()> _
    Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
      ' Blank codes are set to Nothing so EmitDefaultValue:=False drops them from the output.
      If String.IsNullOrWhiteSpace(m_Code) Then
        m_Code = Nothing
      End If
    End Sub

    <System.Runtime.Serialization.OnSerialized()> _
    Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
      ' Puts back the empty default after writing.
      If m_Code Is Nothing Then
        m_Code = String.Empty
      End If
    End Sub

    <System.Runtime.Serialization.OnDeserialized()> _
    Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
      ' A code missing from the incoming data is normalised to an empty string.
      If m_Code Is Nothing Then
        m_Code = String.Empty
      End If
    End Sub

#End Region
  End Class
#End Region

End Namespace
