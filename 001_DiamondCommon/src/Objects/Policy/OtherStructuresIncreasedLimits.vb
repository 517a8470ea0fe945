' Holds a limit amount and a premium amount with description and calc text, a location number,
' display and package numbers, and an attached Address. It maps to a table row by
' DataTable/DataField attributes and is exchanged through DataContract members. Setters go through
' the inherited SetFieldValue; the Address setter alone passes an extra False argument. The
' Children property registers Address by name with get and set delegates, so it can be reached
' through that collection as well as through its own property. UnitNum and PackageUnitNum create
' their IdValue on first read, and the serialization hooks blank and restore only the Calc and
' Description strings.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Policy

	''' <summary>
	''' The trailing names include location_num and otherstructuresincreasedlimits_num alongside
	''' policy_id and policyimage_num; both of the first two are mapped by fields in this class.
	''' </summary>
	<Serializable()> _
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "OtherStructuresIncreasedLimits", "", "policy_id", "policyimage_num", "location_num", "otherstructuresincreasedlimits_num")> _
	Public Class OtherStructuresIncreasedLimits
		Inherits InsPolicyDetailTableObject
		Implements Interfaces.IPDetObjWithUnitNum, Interfaces.IPDetObjWithPackageUnitNum

		''' <summary>
		''' Only the two strings get defaults. The IdValue fields are filled by their getters on
		''' first read, and Address stays Nothing until it is set.
		''' </summary>
		Public Sub New()
			Me.m_Calc = String.Empty
			Me.m_Description = String.Empty
		End Sub

#Region "Fields"

		<DataField("otherstructuresincreasedlimits_num")> _
		<DataMember(Name:="OtherStructuresIncreasedLimitsNum", EmitDefaultValue:=False)> _
		Protected m_OtherStructuresIncreasedLimitsNum As IdValue

		''' <summary>
		''' Exposed by the DisplayNum property, but the name passed to SetFieldValue is this longer
		''' data-member name, not DisplayNum.
		''' </summary>
		<DataField("otherstructuresincreasedlimits_display_num")> _
		<DataMember(Name:="OtherStructuresIncreasedLimitsDisplayNum", EmitDefaultValue:=False)> _
		Protected m_OtherStructuresIncreasedLimitsDisplayNum As Integer

		<DataField("packagepart_num")> _
		<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> _
		Protected m_PackagePartNum As Integer

		<DataField("package_unit_num")> _
		<DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> _
		Protected m_PackageUnitNum As IdValue

		<DataField("calc")> _
		<DataMember(Name:="Calc", EmitDefaultValue:=False)> _
		Protected m_Calc As String

		<DataField("location_num")> _
		<DataMember(Name:="LocationNum", EmitDefaultValue:=False)> _
		Protected m_LocationNum As Integer

		<DataField("dscr")> _
		<DataMember(Name:="Description", EmitDefaultValue:=False)> _
		Protected m_Description As String

		<DataField("limit_amount")> _
		<DataMember(Name:="LimitAmount", EmitDefaultValue:=False)> _
		Protected m_LimitAmount As Decimal

		<DataField("premium_amount")> _
		<DataMember(Name:="PremiumAmount", EmitDefaultValue:=False)> _
		Protected m_PremiumAmount As Decimal

		''' <summary>
		''' Has a DataMember but no DataField column name, unlike the other data fields, so it
		''' travels with the serialized object. Besides the Address property, it is also reachable
		''' by name through Children.
		''' </summary>
		<DataMember(Name:="Address", EmitDefaultValue:=False)> _
		Private m_Address As Address

		''' <summary>
		''' Marked NonSerialized and given no DataMember, so neither binary nor data-contract
		''' serialization writes it. After any deserialization it is Nothing, and the Children
		''' getter rebuilds it on the next read.
		''' </summary>
		<NonSerialized()> _
		Private m_Children As Children(Of OtherStructuresIncreasedLimits)
#End Region

#Region "IPDetObjWithUnitNum members"

		'This is going to be the fastest way to return this value for this object
		Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumPropertyName
			' Constant that matches the name passed to SetFieldValue in the UnitNum setter below;
			' change both together.
			Return "OtherStructuresIncreasedLimitsNum"
		End Function

		Public Function ParentUnitNumFieldName() As String Implements Interfaces.IPDetObjWithUnitNum.ParentUnitNumFieldName
			Return "otherstructuresincreasedlimits_num"
		End Function

		Public Sub SetParentNums(parentDatas() As ParentData) Implements Interfaces.IPDetObjWithUnitNum.SetParentNums
			Throw New NotImplementedException()
		End Sub


		Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				' Same first-read creation as in the other unit-number classes: the getter never
				' returns Nothing, and it keeps returning one instance until a set replaces it.
				If m_OtherStructuresIncreasedLimitsNum Is Nothing Then m_OtherStructuresIncreasedLimitsNum = New IdValue()
				Return m_OtherStructuresIncreasedLimitsNum
			End Get
			Set(ByVal value As IdValue)
				Me.SetFieldValue(Of IdValue)(Me.m_OtherStructuresIncreasedLimitsNum, value, "OtherStructuresIncreasedLimitsNum")
			End Set
		End Property
#End Region

#Region "Properties"

		Public Property DisplayNum() As Integer Implements Interfaces.IPDetObjWithDisplayNum.DisplayNum
			Get
				Return Me.m_OtherStructuresIncreasedLimitsDisplayNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_OtherStructuresIncreasedLimitsDisplayNum, value, "OtherStructuresIncreasedLimitsDisplayNum")
			End Set
		End Property

		Public Property PackagePartNum() As Integer Implements Interfaces.IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return Me.m_PackagePartNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_PackagePartNum, value, "PackagePartNum")
			End Set
		End Property

		Public Property PackageUnitNum() As IdValue Implements Interfaces.IPDetObjWithPackageUnitNum.PackageUnitNum
			Get
				' If Nothing is ever set through this property, the next read replaces it with a
				' fresh IdValue.
				If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue()
				Return m_PackageUnitNum
			End Get
			Set(ByVal value As IdValue)
				Me.SetFieldValue(Of IdValue)(Me.m_PackageUnitNum, value, "PackageUnitNum")
			End Set
		End Property


		Public Property Calc() As String
			Get
				Return Me.m_Calc
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_Calc, value, "Calc")
			End Set
		End Property

		Public Property LocationNum() As Integer
			Get
				Return Me.m_LocationNum
			End Get
			Set(ByVal value As Integer)
				Me.SetFieldValue(Of Integer)(Me.m_LocationNum, value, "LocationNum")
			End Set
		End Property

		Public Property Description() As String
			Get
				Return Me.m_Description
			End Get
			Set(ByVal value As String)
				Me.SetFieldValue(Of String)(Me.m_Description, value, "Description")
			End Set
		End Property

		Public Property LimitAmount() As Decimal
			Get
				Return Me.m_LimitAmount
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Of Decimal)(Me.m_LimitAmount, value, "LimitAmount")
			End Set
		End Property

		Public Property PremiumAmount() As Decimal
			Get
				Return Me.m_PremiumAmount
			End Get
			Set(ByVal value As Decimal)
				Me.SetFieldValue(Of Decimal)(Me.m_PremiumAmount, value, "PremiumAmount")
			End Set
		End Property

		Public Property Address As Address
			Get
				Return Me.m_Address
			End Get
			Set(ByVal value As Address)
				' This is the only setter in the class that passes a fourth argument (False) to
				' SetFieldValue.
				Me.SetFieldValue(Of Address)(Me.m_Address, value, "Address", False)
			End Set
		End Property

		Public Overrides ReadOnly Property Children() As Children
			Get
				' Built once and cached. It is constructed from MyBase.Children and then gets an
				' Address entry whose delegates read and write through the Address property, so
				' code using Children touches the same m_Address.
				If (Me.m_Children Is Nothing) Then
					Me.m_Children = New Children(Of OtherStructuresIncreasedLimits)(MyBase.Children)
					Me.m_Children.Add(Of Address)("Address", _
						Function(x) x.Address, _
						Sub(x, y) x.Address = y)
				End If
				Return Me.m_Children
			End Get
		End Property

#End Region

#Region "Serialization Handling"

		''' <summary>
		''' Only Calc and Description are blanked. The decimals and integers need no step here,
		''' because under EmitDefaultValue:=False a zero LimitAmount or PremiumAmount is already
		''' omitted as a default value.
		''' </summary>
		<System.Runtime.Serialization.OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			If String.IsNullOrWhiteSpace(Me.m_Calc) Then Me.m_Calc = Nothing
			If String.IsNullOrWhiteSpace(Me.m_Description) Then Me.m_Description = Nothing
		End Sub

		''' <summary>
		''' Restores empty strings after the write. A Description of a single space therefore leaves
		''' the round trip as an empty string.
		''' </summary>
		<System.Runtime.Serialization.OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_Calc Is Nothing Then Me.m_Calc = String.Empty
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
		End Sub

		''' <summary>
		''' Fills in Calc and Description when they are absent from incoming data, matching what the
		''' constructor sets for a new object.
		''' </summary>
		<System.Runtime.Serialization.OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			If Me.m_Calc Is Nothing Then Me.m_Calc = String.Empty
			If Me.m_Description Is Nothing Then Me.m_Description = String.Empty
		End Sub

#End Region

	End Class

End Namespace
