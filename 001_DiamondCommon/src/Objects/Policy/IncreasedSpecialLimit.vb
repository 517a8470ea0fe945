' Holds one row of the IncreasedSpecialLimits table as a data-contract object. Each protected
' field carries both a DataField column name and a DataMember wire name. Each public property
' reads its field directly and writes through the inherited SetFieldValue, passing the matching
' member name. UnitNum, DisplayNum, PackagePartNum and PackageUnitNum satisfy
' IPDetObjWithPackageUnitNum, and the two ParentUnitNum methods return the property name and
' column name of the field behind UnitNum. The three serialization callbacks work around each
' write: Calc is blanked to Nothing just before serializing, then turned back into String.Empty
' afterwards and after reading.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.ComponentModel

Namespace Objects.Policy
	''' <summary>
	''' Class mapping to the IncreasedSpecialLimits table
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<Serializable>
	<DataTable("Connection_Company", "IncreasedSpecialLimits", "", "policy_id", "policyimage_num", "location_num", "increasedspeciallimits_num")>
	Public Class IncreasedSpecialLimit
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithPackageUnitNum

		Public Sub New()
		End Sub

		''' <summary>
		''' Returns the DataMember name of m_IncreasedSpecialLimitsNum, which is also the name the
		''' UnitNum setter passes to SetFieldValue; keep these strings in step if the member is
		''' renamed.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumPropertyName
			Return "IncreasedSpecialLimitsNum"
		End Function

		''' <summary>
		''' Returns the DataField column of that same field, so a lookup by column and a lookup by
		''' property name both land on m_IncreasedSpecialLimitsNum.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithPackageUnitNum.ParentUnitNumFieldName
			Return "increasedspeciallimits_num"
		End Function

		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
		End Sub

#Region "Fields"
		''' <summary>
		''' Every member in this region uses EmitDefaultValue False, so zero numbers, False flags
		''' and Nothing references are left out of the serialized form and come back as the CLR
		''' default when read.
		''' </summary>
		<DataField("location_num")>
		<DataMember(EmitDefaultValue:=False, Name:="LocationNum")>
		Protected m_LocationNum As Integer
		<DataField("increasedspeciallimits_num")>
		<DataMember(EmitDefaultValue:=False, Name:="IncreasedSpecialLimitsNum")>
		Protected m_IncreasedSpecialLimitsNum As IdValue
		<DataField("increasedspeciallimits_display_num")>
		<DataMember(EmitDefaultValue:=False, Name:="IncreasedSpecialLimitsDisplayNum")>
		Protected m_IncreasedSpecialLimitsDisplayNum As Integer
		<DataField("packagepart_num")>
		<DataMember(EmitDefaultValue:=False, Name:="PackagePartNum")>
		Protected m_PackagePartNum As Integer
		<DataField("package_unit_num")>
		<DataMember(EmitDefaultValue:=False, Name:="PackageUnitNum")>
		Protected m_PackageUnitNum As IdValue
		<DataField("money")>
		<DataMember(EmitDefaultValue:=False, Name:="Money")>
		Protected m_Money As Boolean
		<DataField("securities")>
		<DataMember(EmitDefaultValue:=False, Name:="Securities")>
		Protected m_Securities As Boolean
		<DataField("included_limit")>
		<DataMember(EmitDefaultValue:=False, Name:="IncludedLimit")>
		Protected m_IncludedLimit As Decimal
		<DataField("increased_limit")>
		<DataMember(EmitDefaultValue:=False, Name:="IncreasedLimit")>
		Protected m_IncreasedLimit As Decimal
		<DataField("total_limit")>
		<DataMember(EmitDefaultValue:=False, Name:="TotalLimit")>
		Protected m_TotalLimit As Decimal
		<DataField("premium")>
		<DataMember(EmitDefaultValue:=False, Name:="Premium")>
		Protected m_Premium As Decimal
		<DataField("premium_annual")>
		<DataMember(EmitDefaultValue:=False, Name:="PremiumAnnual")>
		Protected m_PremiumAnnual As Decimal
		<DataField("premium_guaranteed_rate_period")>
		<DataMember(EmitDefaultValue:=False, Name:="PremiumGuaranteedRatePeriod")>
		Protected m_PremiumGuaranteedRatePeriod As Decimal
		''' <summary>
		''' Has no initializer, so a newly constructed object reports Calc as Nothing until a
		''' serialization round or a deserialization turns it into String.Empty.
		''' </summary>
		<DataField("calc")>
		<DataMember(EmitDefaultValue:=False, Name:="Calc")>
		Protected m_Calc As String
#End Region

#Region "Properties"
		Public Property LocationNum As Integer
			Get
				Return m_LocationNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LocationNum, Value, "LocationNum", True)
			End Set
		End Property

		''' <summary>
		''' UnitNum is the interface name for m_IncreasedSpecialLimitsNum. The getter creates an
		''' empty IdValue on first read, so it never returns Nothing, but that read fills the field
		''' directly without going through SetFieldValue.
		''' </summary>
		Public Property UnitNum As IdValue Implements IPDetObjWithPackageUnitNum.UnitNum
			Get
				If m_IncreasedSpecialLimitsNum Is Nothing Then
					m_IncreasedSpecialLimitsNum = New IdValue
				End If

				Return m_IncreasedSpecialLimitsNum
			End Get
			Set(value As IdValue)
				SetFieldValue(m_IncreasedSpecialLimitsNum, value, "IncreasedSpecialLimitsNum", True)
			End Set
		End Property

		Public Property DisplayNum As Integer Implements IPDetObjWithPackageUnitNum.DisplayNum
			Get
				Return m_IncreasedSpecialLimitsDisplayNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_IncreasedSpecialLimitsDisplayNum, value, "IncreasedSpecialLimitsDisplayNum", True)
			End Set
		End Property

		Public Property PackagePartNum As Integer Implements IPDetObjWithPackageUnitNum.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		''' <summary>
		''' Same lazy creation as UnitNum: reading PackageUnitNum on a fresh object stores a new
		''' IdValue in m_PackageUnitNum.
		''' </summary>
		Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
			Get
				If m_PackageUnitNum Is Nothing Then
					m_PackageUnitNum = New IdValue
				End If

				Return m_PackageUnitNum
			End Get
			Set(value As IdValue)
				SetFieldValue(m_PackageUnitNum, value, "PackageUnitNum", True)
			End Set
		End Property

		Public Property Money As Boolean
			Get
				Return m_Money
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_Money, Value, "Money", True)
			End Set
		End Property

		Public Property Securities As Boolean
			Get
				Return m_Securities
			End Get
			Set(ByVal Value As Boolean)
				SetFieldValue(m_Securities, Value, "Securities", True)
			End Set
		End Property

		Public Property IncludedLimit As Decimal
			Get
				Return m_IncludedLimit
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_IncludedLimit, Value, "IncludedLimit", True)
			End Set
		End Property

		Public Property IncreasedLimit As Decimal
			Get
				Return m_IncreasedLimit
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_IncreasedLimit, Value, "IncreasedLimit", True)
			End Set
		End Property

		Public Property TotalLimit As Decimal
			Get
				Return m_TotalLimit
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_TotalLimit, Value, "TotalLimit", True)
			End Set
		End Property

		Public Property Premium As Decimal
			Get
				Return m_Premium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_Premium, Value, "Premium", True)
			End Set
		End Property

		Public Property PremiumAnnual As Decimal
			Get
				Return m_PremiumAnnual
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_PremiumAnnual, Value, "PremiumAnnual", True)
			End Set
		End Property

		Public Property PremiumGuaranteedRatePeriod As Decimal
			Get
				Return m_PremiumGuaranteedRatePeriod
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_PremiumGuaranteedRatePeriod, Value, "PremiumGuaranteedRatePeriod", True)
			End Set
		End Property

		Public Property Calc As String
			Get
				Return m_Calc
			End Get
			Set(ByVal Value As String)
				SetFieldValue(m_Calc, Value, "Calc", True)
			End Set
		End Property
#End Region

#Region "Serialization Methods"
		''' <summary>
		''' Runs before writing: a Nothing, empty or whitespace-only Calc becomes Nothing, so
		''' EmitDefaultValue False omits it. Example: Calc = "  " is not written at all.
		''' </summary>
		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_Calc) Then m_Calc = Nothing
		End Sub
		''' <summary>
		''' Runs after writing and puts String.Empty back, so the live object does not keep the
		''' Nothing set above; a Calc that was "  " is left as String.Empty, not restored to its
		''' spaces.
		''' </summary>
		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_Calc Is Nothing Then m_Calc = String.Empty
		End Sub
		''' <summary>
		''' Deserialization does not run constructors or field initializers, and an omitted Calc
		''' arrives as Nothing; this makes a deserialized object report String.Empty instead.
		''' </summary>
		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_Calc Is Nothing Then m_Calc = String.Empty
		End Sub
#End Region
	End Class
End Namespace
