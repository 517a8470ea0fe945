' Represents one LiabilityDetailItem row, the child records held in
' LiabilityDetail.LiabilityDetailItems. It stores the parent's LiabilityDetailNum alongside its
' own item number, three type IDs, two factors, a set of premium amounts and an item count. Every
' property reads its protected field and writes through SetFieldValue with the DataMember name.
' All fields are IdValue, Integer or Decimal, so unlike LiabilityDetail it has no serialization
' callbacks to normalize strings.
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects.Policy
Namespace Objects.Policy

	''' <summary>
	''' This class represents the LiabilityDetailItem table in the database and its Liability Detail Item Number column.
	''' Please refer to the LiabilityDetail object for more details.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<Serializable()>
	<DataTable("Connection_Company", "LiabilityDetailItem", "", "policy_id", "policyimage_num", "liabilitydetail_num", "liabilitydetailitem_num")>
	Public Class LiabilityDetailItem
		Inherits Diamond.Common.Objects.InsPolicyDetailTableObject

		Public Sub New()
		End Sub
		''' <summary>
		''' Assigns the three type IDs through their property setters, in category, group, option
		''' order, so each goes through SetFieldValue; the numbering fields stay at their defaults.
		''' </summary>
		Public Sub New(ByVal liabilityDetailCategoryTypeID As Integer, ByVal liabilityDetailGroupTypeID As Integer, ByVal liabilityDetailOptionTypeID As Integer)
			MyBase.New()

			Me.LiabilityDetailCategoryTypeID = liabilityDetailCategoryTypeID
			Me.LiabilityDetailGroupTypeID = liabilityDetailGroupTypeID
			Me.LiabilityDetailOptionTypeID = liabilityDetailOptionTypeID
		End Sub

#Region "Fields"
		''' <summary>
		''' Holds the parent's number as an IdValue, the same type LiabilityDetail uses for its
		''' UnitNum, whereas this item's own number is a plain Integer.
		''' </summary>
		<DataField("liabilitydetail_num")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailNum")> _
		Protected m_LiabilityDetailNum As IdValue
		<DataField("liabilitydetailitem_num")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailItemNum")> _
		Protected m_LiabilityDetailItemNum As Integer
		<DataField("liabilitydetailcategorytype_id")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailCategoryTypeID")> _
		Protected m_LiabilityDetailCategoryTypeID As Integer
		<DataField("liabilitydetailgrouptype_id")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailGroupTypeID")> _
		Protected m_LiabilityDetailGroupTypeID As Integer
		<DataField("liabilitydetailoptiontype_id")>
		<DataMember(EmitDefaultValue:=False, Name:="LiabilityDetailOptionTypeID")> _
		Protected m_LiabilityDetailOptionTypeID As Integer
		''' <summary>
		''' Premium and count members use EmitDefaultValue False, so zero amounts are omitted from
		''' the serialized form and read back as 0.
		''' </summary>
		<DataField("ul_premium")>
		<DataMember(EmitDefaultValue:=False, Name:="ULPremium")> _
		Protected m_ULPremium As Decimal = 0
		''' <summary>
		''' Both factors start at 1 and use EmitDefaultValue True, so they are written even at 0.
		''' Because deserialization skips initializers, an item received without these members would
		''' hold 0, not 1.
		''' </summary>
		<DataField("modification_factor")>
		<DataMember(EmitDefaultValue:=True, Name:="ModificationFactor")> _
		Protected m_ModificationFactor As Decimal = 1
		<DataField("judgment_factor")>
		<DataMember(EmitDefaultValue:=True, Name:="JudgmentFactor")> _
		Protected m_JudgmentFactor As Decimal = 1
		''' <summary>
		''' The six premium fields are stored independently; nothing in this class totals them or
		''' checks one against another.
		''' </summary>
		<DataField("first_million_premium")>
		<DataMember(EmitDefaultValue:=False, Name:="FirstMillionPremium")> _
		Protected m_FirstMillionPremium As Decimal = 0
		<DataField("second_million_premium")>
		<DataMember(EmitDefaultValue:=False, Name:="SecondMillionPremium")> _
		Protected m_SecondMillionPremium As Decimal = 0
		<DataField("third_million_premium")>
		<DataMember(EmitDefaultValue:=False, Name:="ThirdMillionPremium")> _
		Protected m_ThirdMillionPremium As Decimal = 0
		<DataField("fourth_million_premium")>
		<DataMember(EmitDefaultValue:=False, Name:="FourthMillionPremium")> _
		Protected m_FourthMillionPremium As Decimal = 0
		<DataField("fifth_million_premium")>
		<DataMember(EmitDefaultValue:=False, Name:="FifthMillionPremium")> _
		Protected m_FifthMillionPremium As Decimal = 0
		<DataField("over_fifth_million_premium")>
		<DataMember(EmitDefaultValue:=False, Name:="OverFifthMillionPremium")> _
		Protected m_OverFifthMillionPremium As Decimal = 0
		<DataField("number_of_items")>
		<DataMember(EmitDefaultValue:=False, Name:="NumberOfItems")> _
		Protected m_NumberOfItems As Integer
#End Region

#Region "Properties"
		''' <summary>
		''' Creates an empty IdValue on first read so callers always get an object, but that read
		''' stores it directly in the field without SetFieldValue.
		''' </summary>
		Public Property LiabilityDetailNum As IdValue
			Get
				If m_LiabilityDetailNum Is Nothing Then
					m_LiabilityDetailNum = New IdValue
				End If

				Return m_LiabilityDetailNum
			End Get
			Set(ByVal Value As IdValue)
				SetFieldValue(m_LiabilityDetailNum, Value, "LiabilityDetailNum", True)
			End Set
		End Property

		''' <summary>
		''' Typed Integer, so an item whose number was never set reports 0 here rather than an
		''' IdValue.
		''' </summary>
		Public Property LiabilityDetailItemNum As Integer
			Get
				Return m_LiabilityDetailItemNum
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LiabilityDetailItemNum, Value, "LiabilityDetailItemNum", True)
			End Set
		End Property

		Public Property LiabilityDetailCategoryTypeID As Integer
			Get
				Return m_LiabilityDetailCategoryTypeID
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LiabilityDetailCategoryTypeID, Value, "LiabilityDetailCategoryTypeID", True)
			End Set
		End Property

		Public Property LiabilityDetailGroupTypeID As Integer
			Get
				Return m_LiabilityDetailGroupTypeID
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LiabilityDetailGroupTypeID, Value, "LiabilityDetailGroupTypeID", True)
			End Set
		End Property

		Public Property LiabilityDetailOptionTypeID As Integer
			Get
				Return m_LiabilityDetailOptionTypeID
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_LiabilityDetailOptionTypeID, Value, "LiabilityDetailOptionTypeID", True)
			End Set
		End Property

		Public Property ULPremium As Decimal
			Get
				Return m_ULPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_ULPremium, Value, "ULPremium", True)
			End Set
		End Property

		Public Property ModificationFactor As Decimal
			Get
				Return m_ModificationFactor
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_ModificationFactor, Value, "ModificationFactor", True)
			End Set
		End Property

		Public Property JudgmentFactor As Decimal
			Get
				Return m_JudgmentFactor
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_JudgmentFactor, Value, "JudgmentFactor", True)
			End Set
		End Property

		Public Property FirstMillionPremium As Decimal
			Get
				Return m_FirstMillionPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_FirstMillionPremium, Value, "FirstMillionPremium", True)
			End Set
		End Property

		Public Property SecondMillionPremium As Decimal
			Get
				Return m_SecondMillionPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_SecondMillionPremium, Value, "SecondMillionPremium", True)
			End Set
		End Property

		Public Property ThirdMillionPremium As Decimal
			Get
				Return m_ThirdMillionPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_ThirdMillionPremium, Value, "ThirdMillionPremium", True)
			End Set
		End Property

		Public Property FourthMillionPremium As Decimal
			Get
				Return m_FourthMillionPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_FourthMillionPremium, Value, "FourthMillionPremium", True)
			End Set
		End Property

		Public Property FifthMillionPremium As Decimal
			Get
				Return m_FifthMillionPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_FifthMillionPremium, Value, "FifthMillionPremium", True)
			End Set
		End Property

		Public Property OverFifthMillionPremium As Decimal
			Get
				Return m_OverFifthMillionPremium
			End Get
			Set(ByVal Value As Decimal)
				SetFieldValue(m_OverFifthMillionPremium, Value, "OverFifthMillionPremium", True)
			End Set
		End Property

		''' <summary>
		''' NumberOfItems is a stored count, not derived from anything in the class; like the
		''' premiums, 0 is omitted on serialization.
		''' </summary>
		Public Property NumberOfItems As Integer
			Get
				Return m_NumberOfItems
			End Get
			Set(ByVal Value As Integer)
				SetFieldValue(m_NumberOfItems, Value, "NumberOfItems", True)
			End Set
		End Property
#End Region

	End Class
End Namespace
