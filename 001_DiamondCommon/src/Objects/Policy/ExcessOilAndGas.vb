Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy
''' <summary>
''' Record stored in the ExcessOilAndGas table. The key is policy_id, policyimage_num, location_num
''' and excessoilandgas_num, in that order, which the "Primary Key (part n)" notes below follow.
''' </summary>
<Serializable()> <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
<DataTable("Connection_Company", "ExcessOilAndGas", "", "policy_id", "policyimage_num", "location_num", "excessoilandgas_num")> _
Public Class ExcessOilAndGas
Inherits InsPolicyDetailTableObject
Implements IPDetObjWithPackageUnitNum

#Region "Constructors"
Public Sub New()
	MyBase.New()
End Sub
#End Region

#Region "Fields"
''' <summary>
''' Every member here uses EmitDefaultValue False. A zero number or a Nothing value is left out of
''' the serialized payload and comes back as the type default.
''' </summary>
<DataField("location_num")> <DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
  Protected m_LocationNum As Int32
<DataField("excessoilandgas_num")> <DataMember(Name:="ExcessOilAndGasNumber", EmitDefaultValue:=False)> _
  Protected m_ExcessOilAndGasNumber As IdValue
<DataField("excessoilandgas_display_num")> <DataMember(Name:="ExcessOilAndGasDisplayNumber", EmitDefaultValue:=False)> _
Protected m_ExcessOilAndGasDisplayNumber As Int32
<DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
  Protected m_PackagePartNum As Int32
<DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
  Protected m_PackageUnitNum As IdValue
<DataField("number_of_wells")> <DataMember(Name:="NumberOfWells", EmitDefaultValue:=False)> _
Protected m_NumberOfWells As Int32
<DataField("name_of_carrier")> <DataMember(Name:="NameOfCarrier", EmitDefaultValue:=False)> _
  Protected m_NameOfCarrier As String = String.Empty
<DataField("type_of_policy")> <DataMember(Name:="TypeOfPolicy", EmitDefaultValue:=False)> _
  Protected m_TypeOfPolicy As String = String.Empty
<DataField("term_of_policy")> <DataMember(Name:="TermOfPolicy", EmitDefaultValue:=False)> _
  Protected m_TermOfPolicy As String = String.Empty
<DataField("limit")> <DataMember(Name:="Limit", EmitDefaultValue:=False)> _
  Protected m_Limit As String = String.Empty
<DataField("premium")> <DataMember(Name:="Premium", EmitDefaultValue:=False)> _
  Protected m_Premium As Decimal ' not nullable
<DataField("premium_annual")> <DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)> _
  Protected m_PremiumAnnual As Decimal ' not nullable
<DataField("premium_guaranteed_rate_period")> <DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)> _
  Protected m_PremiumGuaranteedRatePeriod As Decimal ' not nullable
''' <summary>
''' Unlike the other strings, this field starts as Nothing. Calc can return Nothing on a new object,
''' but returns an empty string after any serialize or deserialize pass.
''' </summary>
<DataField("calc")> <DataMember(Name:="Calc", EmitDefaultValue:=False)> _
  Protected m_Calc As String
#End Region

#Region "Properties"
''' <summary>
''' Name of the property that represents the parent object within the policy.
''' </summary>
Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
	' Must equal the name passed to SetFieldValue in UnitNum, which is the data member name and
	' not the property name UnitNum. Rename both together.
	Return "ExcessOilAndGasNumber"
End Function

''' <summary>
''' Name of the field that represents the parent object within the policy.
''' </summary>
Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
	' Must equal the excessoilandgas_num column named in the DataField and DataTable attributes.
	Return "excessoilandgas_num"
End Function

Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
	Throw New NotImplementedException
End Sub

''' <summary>
''' <para>Wrapper property for the "location_num" column value.</para>
''' <para>Primary Key (part 3)</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property LocationNum() As Int32
	Get
		Return Me.m_LocationNum
	End Get
	Set(ByVal Value As Int32)
		SetFieldValue(Me.m_LocationNum, Value, "LocationNum", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "excessoilandgas_num" column value.</para>
''' <para>Primary Key (part 4)</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property UnitNum() As IdValue Implements IPDetObjWithUnitNum.UnitNum
	Get
		' Lazily creates the key so callers never get Nothing. This assignment does not go through
		' SetFieldValue.
		If Me.m_ExcessOilAndGasNumber Is Nothing Then
			Me.m_ExcessOilAndGasNumber = New IdValue
		End If
		Return Me.m_ExcessOilAndGasNumber
	End Get
	Set(ByVal Value As IdValue)
		SetFieldValue(Me.m_ExcessOilAndGasNumber, Value, "ExcessOilAndGasNumber", True)
	End Set
End Property

Public Property DisplayNum() As Int32 Implements IPDetObjWithDisplayNum.DisplayNum
	Get
		Return Me.m_ExcessOilAndGasDisplayNumber
	End Get
	Set(ByVal Value As Int32)
		' The name given is the data member name, not DisplayNum, as in the other setters here.
		SetFieldValue(Me.m_ExcessOilAndGasDisplayNumber, Value, "ExcessOilAndGasDisplayNumber", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "packagepart_num" column value.</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property PackagePartNum() As Int32 Implements IPDetObjWithPackagePartNum.PackagePartNum
	Get
		Return Me.m_PackagePartNum
	End Get
	Set(ByVal Value As Int32)
		SetFieldValue(Me.m_PackagePartNum, Value, "PackagePartNum", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "package_unit_num" column value.</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
	Get
		If Me.m_PackageUnitNum Is Nothing Then
			Me.m_PackageUnitNum = New IdValue
		End If
		Return Me.m_PackageUnitNum
	End Get
	Set(ByVal Value As IdValue)
		SetFieldValue(Me.m_PackageUnitNum, Value, "PackageUnitNum", True)
	End Set
End Property
''' <summary>
''' <para>Wrapper property for the "number_of_wells" column value.</para>
''' <para>Database data type: Int32</para>
''' </summary>
Public Property NumberOfWells() As Int32
	Get
		Return Me.m_NumberOfWells
	End Get
	Set(ByVal Value As Int32)
		SetFieldValue(Me.m_NumberOfWells, Value, "NumberOfWells", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "name_of_carrier" column value.</para>
''' <para>Database data type: String</para>
''' </summary>
Public Property NameOfCarrier() As String
	Get
		Return Me.m_NameOfCarrier
	End Get
	Set(ByVal Value As String)
		SetFieldValue(Me.m_NameOfCarrier, Value, "NameOfCarrier", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "type_of_policy" column value.</para>
''' <para>Database data type: String</para>
''' </summary>
Public Property TypeOfPolicy() As String
	Get
		Return Me.m_TypeOfPolicy
	End Get
	Set(ByVal Value As String)
		SetFieldValue(Me.m_TypeOfPolicy, Value, "TypeOfPolicy", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "term_of_policy" column value.</para>
''' <para>Database data type: String</para>
''' </summary>
Public Property TermOfPolicy() As String
	Get
		Return Me.m_TermOfPolicy
	End Get
	Set(ByVal Value As String)
		SetFieldValue(Me.m_TermOfPolicy, Value, "TermOfPolicy", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "limit" column value.</para>
''' <para>Database data type: String</para>
''' </summary>
Public Property Limit() As String
	Get
		Return Me.m_Limit
	End Get
	Set(ByVal Value As String)
		SetFieldValue(Me.m_Limit, Value, "Limit", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "premium" column value.</para>
''' <para>Database data type: Decimal</para>
''' </summary>
Public Property Premium() As Decimal
	Get
		Return Me.m_Premium
	End Get
	Set(ByVal Value As Decimal)
		SetFieldValue(Me.m_Premium, Value, "Premium", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "premium_annual" column value.</para>
''' <para>Database data type: Decimal</para>
''' </summary>
Public Property PremiumAnnual() As Decimal
	Get
		Return Me.m_PremiumAnnual
	End Get
	Set(ByVal Value As Decimal)
		SetFieldValue(Me.m_PremiumAnnual, Value, "PremiumAnnual", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "premium_guaranteed_rate_period" column value.</para>
''' <para>Database data type: Decimal</para>
''' </summary>
Public Property PremiumGuaranteedRatePeriod() As Decimal
	Get
		Return Me.m_PremiumGuaranteedRatePeriod
	End Get
	Set(ByVal Value As Decimal)
		SetFieldValue(Me.m_PremiumGuaranteedRatePeriod, Value, "PremiumGuaranteedRatePeriod", True)
	End Set
End Property

''' <summary>
''' <para>Wrapper property for the "calc" column value.</para>
''' <para>Database data type: String</para>
''' </summary>
Public Property Calc() As String
	Get
		Return Me.m_Calc
	End Get
	Set(ByVal Value As String)
		SetFieldValue(Me.m_Calc, Value, "Calc", True)
	End Set
End Property


#End Region

#Region "ISerializable Methods"
''' <summary>
''' Blank and whitespace-only strings become Nothing so EmitDefaultValue False drops them from the
''' output. A value made only of spaces is therefore not kept.
''' </summary>
<OnSerializing()> _
Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
	If (String.IsNullOrWhiteSpace(m_NameOfCarrier)) Then m_NameOfCarrier = Nothing
	If (String.IsNullOrWhiteSpace(m_TypeOfPolicy)) Then m_TypeOfPolicy = Nothing
	If (String.IsNullOrWhiteSpace(m_TermOfPolicy)) Then m_TermOfPolicy = Nothing
	If (String.IsNullOrWhiteSpace(m_Limit)) Then m_Limit = Nothing
	If (String.IsNullOrWhiteSpace(m_Calc)) Then m_Calc = Nothing
End Sub

''' <summary>
''' Puts the empty strings back once writing is done, so the live object reads as before
''' serialization. Whitespace-only values are the exception and stay empty.
''' </summary>
<OnSerialized()> _
Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
	If (m_NameOfCarrier Is Nothing) Then m_NameOfCarrier = String.Empty
	If (m_TypeOfPolicy Is Nothing) Then m_TypeOfPolicy = String.Empty
	If (m_TermOfPolicy Is Nothing) Then m_TermOfPolicy = String.Empty
	If (m_Limit Is Nothing) Then m_Limit = String.Empty
	If (m_Calc Is Nothing) Then m_Calc = String.Empty
End Sub

''' <summary>
''' The data contract serializer does not run field initializers or constructors, so a string
''' missing from the payload arrives as Nothing. This resets it to an empty string, Calc included.
''' </summary>
<OnDeserialized()> _
Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
	If (m_NameOfCarrier Is Nothing) Then m_NameOfCarrier = String.Empty
	If (m_TypeOfPolicy Is Nothing) Then m_TypeOfPolicy = String.Empty
	If (m_TermOfPolicy Is Nothing) Then m_TermOfPolicy = String.Empty
	If (m_Limit Is Nothing) Then m_Limit = String.Empty
	If (m_Calc Is Nothing) Then m_Calc = String.Empty
End Sub
#End Region

End Class
End Namespace
