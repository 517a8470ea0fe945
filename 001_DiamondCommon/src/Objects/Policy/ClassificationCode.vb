' Holds one classification code row for a policy image, mapped to the ClassificationCode table
' with policy_id, policyimage_num and classificationcode_num as its key. The
' classificationcode_num value doubles as the object's unit number. UnitNum reads and writes
' m_ClassificationCodeNum, and the two unit-number interface functions report the member and
' column names under which that value is stored. PackagePartNum links the row to a package part
' through the second interface. Setters route through the inherited SetFieldValue, and three
' serialization callbacks blank out and then restore the string fields around each write and read.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports Diamond.Common.Objects.Policy


Namespace Objects.Policy

	''' <summary>
	''' KnownType registers Coverage with the data contract serializer for graphs that include this
	''' class. The DataTable key ends in classificationcode_num, the same column used by
	''' m_ClassificationCodeNum and returned by ParentUnitNumFieldName.
	''' </summary>
	<Serializable(), DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0"), KnownType(GetType(Coverage))>
	<DataTable("Connection_Company", "ClassificationCode", "", New String() {"policy_id", "policyimage_num", "classificationcode_num"})>
	Public Class ClassificationCode : Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithUnitNum, IPDetObjWithPackagePartNum

		''' <summary>
		''' m_ClassificationCodeNum is both the row key and the value behind UnitNum. No property
		''' carries the ClassificationCodeNum name: it appears only as the DataMember name, the name
		''' passed to SetFieldValue and the ParentUnitNumPropertyName result.
		''' </summary>
		<DataField("classificationcode_num"), DataMember(Name:="ClassificationCodeNum", EmitDefaultValue:=False)> Protected m_ClassificationCodeNum As IdValue
		''' <summary>
		''' Most string fields start as String.Empty, so a new instance already matches the state
		''' the callbacks restore. NAICS and SIC have no initializer and stay Nothing until a
		''' callback runs.
		''' </summary>
		<DataField("class_code"), DataMember(Name:="ClassCode", EmitDefaultValue:=False)> Protected m_ClassCode As String = String.Empty
		<DataField("dscr"), DataMember(Name:="ClassDescription", EmitDefaultValue:=False)> Protected m_ClassDescription As String = String.Empty
		''' <summary>
		''' These two ids are Integers and so fall outside the string callbacks. With
		''' EmitDefaultValue:=False, a value of 0 is not written and reads back as 0.
		''' </summary>
		<DataField("clmratingbase_id"), DataMember(Name:="CLMRatingBaseId", EmitDefaultValue:=False)> Protected m_CLMRatingBaseId As Integer ' Property added to sync with DB2
		<DataField("clmsubsection_id"), DataMember(Name:="CLMSubsectionId", EmitDefaultValue:=False)> Protected m_CLMSubsectionId As Integer ' Property added to sync with DB2
		<DataField("pma"), DataMember(Name:="PMA", EmitDefaultValue:=False)> Protected m_PMA As String = String.Empty
		<DataField("noc"), DataMember(Name:="NOC", EmitDefaultValue:=False)> Protected m_NOC As String = String.Empty
		<DataField("premium_base"), DataMember(Name:="PremiumBase", EmitDefaultValue:=False)> Protected m_PremiumBase As String = String.Empty
		<DataField("premium_base_short"), DataMember(Name:="PremiumBaseShort", EmitDefaultValue:=False)> Protected m_PremiumBaseShort As String = String.Empty
		<DataField("group_rate"), DataMember(Name:="RateGroup", EmitDefaultValue:=False)> Protected m_RateGroup As String = String.Empty
		<DataField("class_limit"), DataMember(Name:="ClassLimit", EmitDefaultValue:=False)> Protected m_ClassLimit As String = String.Empty
		<DataField("packagepart_num"), DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
		''' <summary>
		''' PremiumExposure and CommodityPriceStabilizationFactor are Decimals whose default is 0. A
		''' zero exposure is therefore omitted from serialized output rather than written as 0, and
		''' it reads back as 0 all the same.
		''' </summary>
		<DataField("premium_exposure"), DataMember(Name:="PremiumExposure", EmitDefaultValue:=False)> Protected m_PremiumExposure As Decimal
		<DataField("comment"), DataMember(Name:="Comment", EmitDefaultValue:=False)> Protected m_Comment As String = String.Empty
		<DataField("number_of_full_time_employees"), DataMember(Name:="NumberOfFullTimeEmployees", EmitDefaultValue:=False)> Protected m_NumberOfFullTimeEmployees As Integer
		<DataField("number_of_part_time_employees"), DataMember(Name:="NumberOfPartTimeEmployees", EmitDefaultValue:=False)> Protected m_NumberOfPartTimeEmployees As Integer
		<DataField("naics"), DataMember(Name:="NAICS", EmitDefaultValue:=False)> Protected m_NAICS As String    ' added NAICS/SIC codes
		<DataField("sic"), DataMember(Name:="SIC", EmitDefaultValue:=False)> Protected m_SIC As String      ' added NAICS/SIC codes
		''' <summary>
		''' A False IsOwner is likewise omitted, so on the reading side an explicit False and an
		''' absent member look the same.
		''' </summary>
		<DataField("is_owner"), DataMember(Name:="IsOwner", EmitDefaultValue:=False)> Protected m_IsOwner As Boolean ' START - is_owner and commodity_price_stabilization_factor
		<DataField("commodity_price_stabilization_factor"), DataMember(Name:="CommodityPriceStabilizationFactor", EmitDefaultValue:=False)> Protected m_CommodityPriceStabilizationFactor As Decimal ' END - is_owner and commodity_price_stabilization_factor
		<DataField("ownertype_id"), DataMember(Name:="OwnerTypeId", EmitDefaultValue:=False)> Protected m_OwnerTypeId As Integer ' Added new Owner Type property changes for WA government book owner logic
		''' <summary>
		''' Unlike every other field here, this one has a DataMember but no DataField, so no column
		''' name is given for it.
		''' </summary>
		<DataMember(Name:="ExcludeProductCompletedOps", EmitDefaultValue:=False)> Protected m_ExcludeProductCompletedOps As Boolean

		''' <summary>
		''' Returns the DataMember name of the key field, which is also the name the UnitNum setter
		''' passes to SetFieldValue. These three strings agree, and a rename of one leaves the
		''' others pointing at the old name.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements IPDetObjWithUnitNum.ParentUnitNumPropertyName
			Return "ClassificationCodeNum"
		End Function

		''' <summary>
		''' Returns the column named in the DataField on m_ClassificationCodeNum, which is also the
		''' last entry of the DataTable key list.
		''' </summary>
		Public Function ParentUnitNumFieldName() As String Implements IPDetObjWithUnitNum.ParentUnitNumFieldName
			Return "classificationcode_num"
		End Function

		Public Sub SetParentNums(parentDatas() As ParentData) Implements IPDetObjWithUnitNum.SetParentNums
		End Sub

		Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				' Lazily creates the IdValue so UnitNum never returns Nothing. A read on a fresh
				' object therefore stores a new IdValue in the key field.
				If m_ClassificationCodeNum Is Nothing Then
					m_ClassificationCodeNum = New IdValue()
				End If
				Return m_ClassificationCodeNum
			End Get
			Set(value As IdValue)
				' The name passed here is ClassificationCodeNum rather than UnitNum, matching
				' ParentUnitNumPropertyName and the DataMember name.
				SetFieldValue(m_ClassificationCodeNum, value, "ClassificationCodeNum", True)
			End Set
		End Property

		'the code for this class
		Public Property ClassCode As String
			Get
				Return m_ClassCode
			End Get
			Set(value As String)
				SetFieldValue(m_ClassCode, value, "ClassCode", True)
			End Set
		End Property

		'the class description
		Public Property ClassDescription As String
			Get
				Return m_ClassDescription
			End Get
			Set(value As String)
				SetFieldValue(m_ClassDescription, value, "ClassDescription", True)
			End Set
		End Property

		'CLM rating base Id - moved to the CLMRatingBase table in DB2
		Public Property CLMRatingBaseId As Integer
			Get
				Return m_CLMRatingBaseId
			End Get
			Set(value As Integer)
				SetFieldValue(m_CLMRatingBaseId, value, "CLMRatingBaseId", True)
			End Set
		End Property
		'CLM Subsection ID code - moved to the CLMSubSection Table in DB2
		Public Property CLMSubsectionId As Integer
			Get
				Return m_CLMSubsectionId
			End Get
			Set(value As Integer)
				SetFieldValue(m_CLMSubsectionId, value, "CLMSubsectionId", True)
			End Set
		End Property

		'is class rated by the PMA method
		Public Property PMA As String
			Get
				Return m_PMA
			End Get
			Set(value As String)
				SetFieldValue(m_PMA, value, "PMA", True)
			End Set
		End Property

		'is class rated by the NOC method
		Public Property NOC As String
			Get
				Return m_NOC
			End Get
			Set(value As String)
				SetFieldValue(m_NOC, value, "NOC", True)
			End Set
		End Property

		'the premium base national
		Public Property PremiumBase As String
			Get
				Return m_PremiumBase
			End Get
			Set(value As String)
				SetFieldValue(m_PremiumBase, value, "PremiumBase", True)
			End Set
		End Property

		'the premium base local
		Public Property PremiumBaseShort As String
			Get
				Return m_PremiumBaseShort
			End Get
			Set(value As String)
				SetFieldValue(m_PremiumBaseShort, value, "PremiumBaseShort", True)
			End Set
		End Property

		'the rate group
		Public Property RateGroup As String
			Get
				Return m_RateGroup
			End Get
			Set(value As String)
				SetFieldValue(m_RateGroup, value, "RateGroup", True)
			End Set
		End Property

		'the class limit (if any)
		Public Property ClassLimit As String
			Get
				Return m_ClassLimit
			End Get
			Set(value As String)
				SetFieldValue(m_ClassLimit, value, "ClassLimit", True)
			End Set
		End Property

		'packagepart_num is the coverages part number
		Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
			Get
				' Exposed through IPDetObjWithPackagePartNum. A 0, the Integer default, is not
				' emitted when serialized.
				Return m_PackagePartNum
			End Get
			Set(value As Integer)
				SetFieldValue(m_PackagePartNum, value, "PackagePartNum", True)
			End Set
		End Property

		Public Property PremiumExposure As Decimal
			Get
				Return m_PremiumExposure
			End Get
			Set(value As Decimal)
				SetFieldValue(m_PremiumExposure, value, "PremiumExposure", True)
			End Set
		End Property

		Public Property Comment As String
			Get
				Return m_Comment
			End Get
			Set(value As String)
				SetFieldValue(m_Comment, value, "Comment", True)
			End Set
		End Property

		''' <summary>
		''' Full-time and part-time counts are separate Integers with no range check in this class;
		''' a count of 0 is omitted from output like the other defaults.
		''' </summary>
		Public Property NumberOfFullTimeEmployees As Integer
			Get
				Return m_NumberOfFullTimeEmployees
			End Get
			Set(value As Integer)
				SetFieldValue(m_NumberOfFullTimeEmployees, value, "NumberOfFullTimeEmployees", True)
			End Set
		End Property

		Public Property NumberOfPartTimeEmployees As Integer
			Get
				Return m_NumberOfPartTimeEmployees
			End Get
			Set(value As Integer)
				SetFieldValue(m_NumberOfPartTimeEmployees, value, "NumberOfPartTimeEmployees", True)
			End Set
		End Property

		' added NAICS/SIC codes
		Public Property NAICS As String
			Get
				Return m_NAICS
			End Get
			Set(value As String)
				SetFieldValue(m_NAICS, value, "NAICS", True)
			End Set
		End Property

		' added NAICS/SIC codes
		Public Property SIC As String
			Get
				Return m_SIC
			End Get
			Set(value As String)
				SetFieldValue(m_SIC, value, "SIC", True)
			End Set
		End Property

		' START - is_owner and commodity_price_stabilization_factor
		Public Property IsOwner As Boolean
			Get
				Return Me.m_IsOwner
			End Get
			Set(ByVal value As Boolean)
				Me.SetFieldValue(m_IsOwner, value, "IsOwner", True)
			End Set
		End Property

		Public Property CommodityPriceStabilizationFactor As Decimal
			Get
				Return m_CommodityPriceStabilizationFactor
			End Get
			Set(value As Decimal)
				SetFieldValue(m_CommodityPriceStabilizationFactor, value, "CommodityPriceStabilizationFactor", True)
			End Set
		End Property
		' END - is_owner and commodity_price_stabilization_factor

		' Added new Owner Type property changes for WA government book owner logic
		Public Property OwnerTypeId As Integer
			Get
				Return m_OwnerTypeId
			End Get
			Set(value As Integer)
				SetFieldValue(m_OwnerTypeId, value, "OwnerTypeId", True)
			End Set
		End Property

		''' <summary>
		''' Goes through SetFieldValue like the mapped properties, even though its field carries no
		''' DataField.
		''' </summary>
		Public Property ExcludeProductCompletedOps As Boolean
			Get
				Return m_ExcludeProductCompletedOps
			End Get
			Set(value As Boolean)
				SetFieldValue(m_ExcludeProductCompletedOps, value, "ExcludeProductCompletedOps", True)
			End Set
		End Property

		'Namespace Specific Member Functions

		'Method OnSerializing
		'This is called before serialization occurs
		<System.Runtime.Serialization.OnSerializing()>
		Friend Sub OnSerializingMethod(context As System.Runtime.Serialization.StreamingContext)

			'if string empty replace with null
			If String.IsNullOrWhiteSpace(Me.m_ClassCode) Then Me.m_ClassCode = Nothing
			' Blank strings, including whitespace-only text, become Nothing so that
			' EmitDefaultValue:=False drops them. For example, a Comment of a single space is not
			' written, and after OnSerializedMethod it reads as String.Empty.
			If String.IsNullOrWhiteSpace(Me.m_ClassDescription) Then Me.m_ClassDescription = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PMA) Then Me.m_PMA = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NOC) Then Me.m_NOC = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PremiumBase) Then Me.m_PremiumBase = Nothing
			If String.IsNullOrWhiteSpace(Me.m_PremiumBaseShort) Then Me.m_PremiumBaseShort = Nothing
			If String.IsNullOrWhiteSpace(Me.m_RateGroup) Then Me.m_RateGroup = Nothing
			If String.IsNullOrWhiteSpace(Me.m_ClassLimit) Then Me.m_ClassLimit = Nothing
			' Each string field appears in all three callbacks. A string field that is left out of
			' them keeps its blank text on output and is not defaulted after a read.
			If String.IsNullOrWhiteSpace(Me.m_Comment) Then Me.m_Comment = Nothing
			If String.IsNullOrWhiteSpace(Me.m_NAICS) Then Me.m_NAICS = Nothing ' added NAICS/SIC codes
			If String.IsNullOrWhiteSpace(Me.m_SIC) Then Me.m_SIC = Nothing ' added NAICS/SIC codes

		End Sub

		'Method OnSerialized
		'This is called after serialization occurs
		<System.Runtime.Serialization.OnSerialized()>
		Friend Sub OnSerializedMethod(context As System.Runtime.Serialization.StreamingContext)

			'if null make empty
			If Me.m_ClassCode Is Nothing Then Me.m_ClassCode = String.Empty
			' Restores String.Empty after writing, so the live object ends with empty strings
			' wherever it had blank or Nothing ones. Whitespace-only values are not restored to
			' their original text.
			If Me.m_ClassDescription Is Nothing Then Me.m_ClassDescription = String.Empty
			If Me.m_PMA Is Nothing Then Me.m_PMA = String.Empty
			If Me.m_NOC Is Nothing Then Me.m_NOC = String.Empty
			If Me.m_PremiumBase Is Nothing Then Me.m_PremiumBase = String.Empty
			If Me.m_PremiumBaseShort Is Nothing Then Me.m_PremiumBaseShort = String.Empty
			If Me.m_RateGroup Is Nothing Then Me.m_RateGroup = String.Empty
			If Me.m_ClassLimit Is Nothing Then Me.m_ClassLimit = String.Empty
			If Me.m_Comment Is Nothing Then Me.m_Comment = String.Empty
			If Me.m_NAICS Is Nothing Then Me.m_NAICS = String.Empty ' added NAICS/SIC codes
			If Me.m_SIC Is Nothing Then Me.m_SIC = String.Empty    ' added NAICS/SIC codes

		End Sub

		'Method OnDeserialized
		'This is called after deserialization occurs
		<System.Runtime.Serialization.OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As System.Runtime.Serialization.StreamingContext)

			'if null make empty
			If Me.m_ClassCode Is Nothing Then Me.m_ClassCode = String.Empty
			' The serializer builds the object without running field initializers, so the
			' String.Empty defaults declared above do not apply to members missing from the input.
			' This step supplies them, NAICS and SIC included, leaving none of the eleven string
			' fields Nothing after a read.
			If Me.m_ClassDescription Is Nothing Then Me.m_ClassDescription = String.Empty
			If Me.m_PMA Is Nothing Then Me.m_PMA = String.Empty
			If Me.m_NOC Is Nothing Then Me.m_NOC = String.Empty
			If Me.m_PremiumBase Is Nothing Then Me.m_PremiumBase = String.Empty
			If Me.m_PremiumBaseShort Is Nothing Then Me.m_PremiumBaseShort = String.Empty
			If Me.m_RateGroup Is Nothing Then Me.m_RateGroup = String.Empty
			If Me.m_ClassLimit Is Nothing Then Me.m_ClassLimit = String.Empty
			If Me.m_Comment Is Nothing Then Me.m_Comment = String.Empty
			If Me.m_NAICS Is Nothing Then Me.m_NAICS = String.Empty ' added NAICS/SIC codes
			If Me.m_SIC Is Nothing Then Me.m_SIC = String.Empty    ' added NAICS/SIC codes

		End Sub
	End Class

End Namespace
