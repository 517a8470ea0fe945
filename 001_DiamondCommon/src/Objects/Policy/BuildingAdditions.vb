Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Interfaces
Imports System.ComponentModel
Namespace Objects.Policy
<Serializable()>
<DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")>
<DataTable("Connection_Company", "BuildingAdditions", "", New String() {"policy_id", "policyimage_num", "buildingadditions_num"})>
Partial Public Class BuildingAdditions
    Inherits InsPolicyDetailTableObject
    Implements IPDetObjWithPackageUnitNum

#Region " Properties "
	''' <summary>
	''' Row keyed by policy_id, policyimage_num and buildingadditions_num. UnitNum reports changes
	''' as "BuildingAdditionsNum", the name ParentUnitNumPropertyName returns.
	''' </summary>
	<DataField("buildingadditions_num")>
	<DataMember(Name:="BuildingAdditionsNum", EmitDefaultValue:=False)>
	Protected m_BuildingAdditionsNum As IdValue
	''' <summary>
	''' The getter creates an empty IdValue on first read, so callers never get Nothing. That first
	''' read assigns the field directly instead of going through SetFieldValue, unlike the setter.
	''' The name passed to SetFieldValue matches the DataMember name and the string returned by
	''' ParentUnitNumPropertyName.
	''' </summary>
	Public Property UnitNum As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
		Get
			If m_BuildingAdditionsNum Is Nothing Then m_BuildingAdditionsNum = New IdValue

			Return m_BuildingAdditionsNum
		End Get
		Set(ByVal value As IdValue)
			' Every property in this class passes True as the last SetFieldValue argument, except
			' Address, which passes False.
			SetFieldValue(Of IdValue)(m_BuildingAdditionsNum, value, "BuildingAdditionsNum", True)
		End Set
	End Property

	<DataField("buildingadditions_display_num")>
	<DataMember(Name:="BuildingAdditionsDisplayNum", EmitDefaultValue:=False)>
	Protected m_BuildingAdditionsDisplayNum As Integer
	''' <summary>
	''' DisplayNum is stored in buildingadditions_display_num, which is not one of the three key
	''' columns in the DataTable attribute. Changing it therefore leaves the row's identity
	''' unchanged, while UnitNum is part of that key.
	''' </summary>
	Public Property DisplayNum As Integer Implements IPDetObjWithDisplayNum.DisplayNum
		Get
			Return m_BuildingAdditionsDisplayNum
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(Of Integer)(m_BuildingAdditionsDisplayNum, value, "BuildingAdditionsDisplayNum", True)
		End Set
	End Property


	<DataField("packagepart_num")>
	<DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)>
	Protected m_PackagePartNum As Integer
	''' <summary>
	''' packagepart_num is also one of the extra columns of BuildingAdditionsAddressLink, next to
	''' the Address link row.
	''' </summary>
	Public Property PackagePartNum As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
		Get
			Return m_PackagePartNum
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum", True)
		End Set
	End Property

	<DataField("package_unit_num")>
	<DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)>
	Protected m_PackageUnitNum As IdValue
	''' <summary>
	''' PackageUnitNum follows the same lazy pattern as UnitNum. The first read fills the field with
	''' a new IdValue without calling SetFieldValue.
	''' </summary>
	Public Property PackageUnitNum As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
		Get
			If m_PackageUnitNum Is Nothing Then m_PackageUnitNum = New IdValue

			Return m_PackageUnitNum
		End Get
		Set(ByVal value As IdValue)
			SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum", True)
		End Set
	End Property

	''' <summary>
	''' Blank values are sent as absent and restored to "" by the serialization hooks below.
	''' </summary>
	<DataField("calc")>
	<DataMember(Name:="Calc", EmitDefaultValue:=False)>
	Protected m_Calc As String = String.Empty
	''' <summary>
	''' The field starts as "" and is Nothing only while the serializer is writing, between
	''' OnSerializingMethod and OnSerializedMethod.
	''' </summary>
	Public Property Calc As String
		Get
			Return m_Calc
		End Get
		Set(ByVal value As String)
			' The setter stores Nothing or whitespace as given. Nothing becomes "" only after a
			' serialization pass or a deserialization. For example, after Calc = Nothing and one
			' serialization, OnSerializing keeps Nothing and OnSerialized turns it into "".
			SetFieldValue(Of String)(m_Calc, value, "Calc", True)
		End Set
	End Property

	<DataField("location_num")>
	<DataMember(Name:="LocationNum", EmitDefaultValue:=False)>
	Protected m_LocationNum As Integer
	''' <summary>
	''' Because EmitDefaultValue is False, a LocationNum of 0 is left out of the payload. It still
	''' reads back as 0, since 0 is the Integer default.
	''' </summary>
	Public Property LocationNum As integer
		Get
			Return m_LocationNum
		End Get
		Set(ByVal value As integer)
			SetFieldValue(Of integer)(m_LocationNum, value, "LocationNum", True)
		End Set
	End Property

	<DataField("number_of_units")>
	<DataMember(Name:="NumberOfUnits", EmitDefaultValue:=False)>
	Protected m_NumberOfUnits As Integer
	Public Property NumberOfUnits As Integer
		Get
			Return m_NumberOfUnits
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(Of Integer)(m_NumberOfUnits, value, "NumberOfUnits", True)
		End Set
	End Property

	''' <summary>
	''' ProtectionClassId and ConstructionTypeId are plain integer ids. A value of 0 is dropped from
	''' the payload and restored as 0, the same as the other integer members.
	''' </summary>
	<DataField("protectionclass_id")>
	<DataMember(Name:="ProtectionClassId", EmitDefaultValue:=False)>
	Protected m_ProtectionClassId As Integer
	Public Property ProtectionClassId As Integer
		Get
			Return m_ProtectionClassId
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(Of Integer)(m_ProtectionClassId, value, "ProtectionClassId", True)
		End Set
	End Property

	<DataField("constructiontype_id")>
	<DataMember(Name:="ConstructionTypeId", EmitDefaultValue:=False)>
	Protected m_ConstructionTypeId As Integer
	Public Property ConstructionTypeId As Integer
		Get
			Return m_ConstructionTypeId
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(Of Integer)(m_ConstructionTypeId, value, "ConstructionTypeId", True)
		End Set
	End Property

	''' <summary>
	''' Decimal members with EmitDefaultValue:=False omit zero, so a missing premium, period or
	''' limit reads back as 0.
	''' </summary>
	<DataField("premium_annual")>
	<DataMember(Name:="PremiumAnnual", EmitDefaultValue:=False)>
	Protected m_PremiumAnnual As decimal
	Public Property PremiumAnnual As decimal
		Get
			Return m_PremiumAnnual
		End Get
		Set(ByVal value As decimal)
			SetFieldValue(Of decimal)(m_PremiumAnnual, value, "PremiumAnnual", True)
		End Set
	End Property

	<DataField("premium")>
	<DataMember(Name:="Premium", EmitDefaultValue:=False)>
	Protected m_Premium As decimal
	''' <summary>
	''' Premium and PremiumAnnual are separate fields. Nothing in this class derives one from the
	''' other.
	''' </summary>
	Public Property Premium As decimal
		Get
			Return m_Premium
		End Get
		Set(ByVal value As decimal)
			SetFieldValue(Of decimal)(m_Premium, value, "Premium", True)
		End Set
	End Property

	<DataField("premium_guaranteed_rate_period")>
	<DataMember(Name:="PremiumGuaranteedRatePeriod", EmitDefaultValue:=False)>
	Protected m_PremiumGuaranteedRatePeriod As decimal
	Public Property PremiumGuaranteedRatePeriod As decimal
		Get
			Return m_PremiumGuaranteedRatePeriod
		End Get
		Set(ByVal value As decimal)
			SetFieldValue(Of decimal)(m_PremiumGuaranteedRatePeriod, value, "PremiumGuaranteedRatePeriod", True)
		End Set
	End Property

	<DataField("limit")>
	<DataMember(Name:="Limit", EmitDefaultValue:=False)>
	Protected m_Limit As decimal
	Public Property Limit As decimal
		Get
			Return m_Limit
		End Get
		Set(ByVal value As decimal)
			SetFieldValue(Of decimal)(m_Limit, value, "Limit", True)
		End Set
	End Property
#End Region

	''' <summary>
	''' Address has no DataField, so it is not a column of the BuildingAdditions row. It travels
	''' only as a data-contract member and through the link table.
	''' </summary>
	<DataMember(Name:="Address", EmitDefaultValue:=False)>
	Protected m_Address As Address
	''' <summary>
	''' Stored through BuildingAdditionsAddressLink, whose extra columns include packagepart_num,
	''' rather than through a DataField.
	''' </summary>
	<LinkTable("BuildingAdditionsAddressLink", New String() {"policy_id", "policyimage_num", "buildingadditions_num", "address_id"}, New String() {"detailstatuscode_id", "added_date", "pcadded_date", "packagepart_num", "last_modified_date"})>
	Public Property Address As Address
		Get
			' The getter never returns Nothing. A newly created Address has ResetIsChanged called
			' on it before it is returned.
			If m_Address Is Nothing Then
				m_Address = New Address
				m_Address.ResetIsChanged()
			End If
			Return m_Address
		End Get
		Set(value As Address)
			' Assigning Nothing clears the field. The next read then builds a fresh Address and
			' resets its change state.
			SetFieldValue(Of Address)(m_Address, value, "Address", False)
		End Set
	End Property

	''' <summary>
	''' Not serialized. It is rebuilt lazily with the Address accessor added to the base children.
	''' </summary>
	<NonSerialized()>
	Private m_Children As Children(Of BuildingAdditions)
    ''' <summary>
    ''' The collection is built once per instance and then reused. Because m_Children is not
    ''' serialized, a deserialized object rebuilds it on first access, starting from whatever
    ''' MyBase.Children returns at that moment.
    ''' </summary>
    Public Overrides ReadOnly Property Children As Children
        Get
			If m_Children Is Nothing Then
				m_Children = New Children(Of BuildingAdditions)(MyBase.Children)
				' The lambdas go through the Address property rather than the field. Reading the
				' child through Children therefore also creates the placeholder Address when none
				' exists.
				m_Children.Add(Of Address)("Address", Function(x) x.Address, Sub(x,y) x.Address = y)
			End If
			Return m_Children
        End Get
    End Property

    ''' <summary>
    ''' This name must stay equal to the one the UnitNum setter passes to SetFieldValue and to the
    ''' DataMember name on m_BuildingAdditionsNum.
    ''' </summary>
    Public Function ParentUnitNumPropertyName() As String Implements IObjWithUnitNum.ParentUnitNumPropertyName
        Return "BuildingAdditionsNum"
    End Function

    ''' <summary>
    ''' Must match the DataField on m_BuildingAdditionsNum.
    ''' </summary>
    Public Function ParentUnitNumFieldName() As String Implements IObjWithUnitNum.ParentUnitNumFieldName
        Return "buildingadditions_num"
    End Function

    ''' <summary>
    ''' parentDatas is not read, so a call leaves every field of this object unchanged.
    ''' </summary>
    Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
    End Sub

	''' <summary>
	''' Whitespace-only Calc is dropped from the payload, so "  " arrives as "" on the other side
	''' and is "" in this object afterwards too.
	''' </summary>
	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		' Setting the field to Nothing lets EmitDefaultValue:=False leave Calc out of the payload
		' entirely. For example, "" and "   " both go to Nothing here and are omitted.
		If String.IsNullOrWhiteSpace(m_Calc) = True Then m_Calc = Nothing

	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		' This runs after the payload is written and puts "" back, so the live object is not left
		' holding Nothing once serialization finishes.
		If m_Calc Is Nothing Then m_Calc = String.Empty

	End Sub

	''' <summary>
	''' Initializers do not run during data-contract deserialization, so a missing Calc would
	''' otherwise be Nothing.
	''' </summary>
	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		' This also covers a payload that carries Calc explicitly as null, not only one that omits
		' it.
		If m_Calc Is Nothing Then m_Calc = String.Empty

	End Sub

End Class
End Namespace
