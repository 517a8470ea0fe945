' Models a policy exclusion record with its number, display number, package part and unit numbers,
' description text and type id, and exposes them through the unit-number interfaces used for
' package detail objects. UnitNum, ParentUnitNumPropertyName and ParentUnitNumFieldName all refer
' to the same storage, m_ExclusionNum, by its property name ExclusionNum and its column
' exclusion_num. Both IdValue fields are created lazily on first get. Description is kept non-null
' in memory by the constructor and the serialization callbacks, while blank text is omitted from
' the payload.
Option Strict On
Option Explicit On
Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Common.Interfaces
Imports Diamond.Common.Objects
Imports Ralrolor.Common.Interfaces

Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects.Policy.Exclusion_Summary
Imports Diamond.Common.Objects.Extensions
Imports Diamond.Common.Objects.Policy
Imports Diamond.Common.Objects.Diff
Imports Diamond.Common.Objects.Enums
Imports Diamond.Common.Objects.Interfaces

Namespace Objects.Policy

	''' <summary>
	''' contains information about Exclusions.
	''' </summary>
	<DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0")> _
	<DataTable("Connection_Company", "Exclusion", "", New String() {"policy_id", "policyimage_num", "exclusion_num"})> _
	<Serializable()> _
	Public Class Exclusion
		Inherits InsPolicyDetailTableObject
		Implements IPDetObjWithPackageUnitNum
#Region " Data Elements "

		<DataField("exclusion_num")> <DataMember(Name:="ExclusionNum", EmitDefaultValue:=False)> Private m_ExclusionNum As IdValue
		<DataField("exclusion_display_num")> <DataMember(Name:="ExclusionDisplayNum", EmitDefaultValue:=False)> Private m_ExclusionDisplayNum As Integer
		<DataField("packagepart_num")> <DataMember(Name:="PackagePartNum", EmitDefaultValue:=False)> Protected m_PackagePartNum As Integer
		<DataField("package_unit_num")> <DataMember(Name:="PackageUnitNum", EmitDefaultValue:=False)> Protected m_PackageUnitNum As IdValue
		<DataField("dscr")> <DataMember(Name:="Description", EmitDefaultValue:=False)> Private m_Description As String
		<DataField("exclusiontype_id")> <DataMember(Name:="ExclusionTypeId", EmitDefaultValue:=False)> Protected m_ExclusionTypeId As Integer

#End Region

#Region " Constructors "

		Public Sub New()
			MyBase.New()
			' Description starts as String.Empty; OnSerializingMethod and OnSerializedMethod below
			' swap it for Nothing only while a write is in progress.
			Me.m_Description = String.Empty
		End Sub

#End Region

#Region " Methods "

		''' <summary>
		''' The returned string matches the name UnitNum passes to SetFieldValue, and
		''' ParentUnitNumFieldName returns the DataField column of that same field, so renaming the
		''' property or the column means changing these strings to match.
		''' </summary>
		Public Function ParentUnitNumPropertyName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumPropertyName
			Return "ExclusionNum"
		End Function

		Public Function ParentUnitNumFieldName() As String Implements Interfaces.IObjWithUnitNum.ParentUnitNumFieldName
			Return "exclusion_num"
		End Function

		Public Sub SetParentNums(ByVal parentDatas() As ParentData) Implements Interfaces.IObjWithParentUnitNum.SetParentNums
		End Sub


#End Region

#Region " Public Properties "

		''' <summary>
		''' These interface members come from interfaces not named in the class header; they are
		''' reached through IPDetObjWithPackageUnitNum or the base class. UnitNum stores into
		''' m_ExclusionNum and reports the change under the name "ExclusionNum".
		''' </summary>
		Public Property UnitNum() As IdValue Implements Interfaces.IObjWithUnitNum.UnitNum
			Get
				'lazy initialized under get to avoid serializing out an unused object,
				If (m_ExclusionNum Is Nothing) Then
					'but we need a new one if serialization didn't populate it
					m_ExclusionNum = New IdValue
				End If
				Return m_ExclusionNum
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Of IdValue)(m_ExclusionNum, value, "ExclusionNum")
			End Set
		End Property

		Public Property DisplayNum() As Integer Implements IPDetObjWithDisplayNum.DisplayNum
			Get
				Return m_ExclusionDisplayNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ExclusionDisplayNum, value, "ExclusionDisplayNum")
			End Set
		End Property

		Public Property PackagePartNum() As Integer Implements IPDetObjWithPackagePartNum.PackagePartNum
			Get
				Return m_PackagePartNum
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_PackagePartNum, value, "PackagePartNum")
			End Set
		End Property

		''' <summary>
		''' This uses the same lazy pattern as UnitNum; PackagePartNum, an Integer, needs none
		''' because its default is 0.
		''' </summary>
		Public Property PackageUnitNum() As IdValue Implements IPDetObjWithPackageUnitNum.PackageUnitNum
			Get
				'lazy initialized under get to avoid serializing out an unused object,
				If (m_PackageUnitNum Is Nothing) Then
					'but we need a new one if serialization didn't populate it
					m_PackageUnitNum = New IdValue
				End If
				Return m_PackageUnitNum
			End Get
			Set(ByVal value As IdValue)
				SetFieldValue(Of IdValue)(m_PackageUnitNum, value, "PackageUnitNum")
			End Set
		End Property

		Public Property Description() As String
			Get
				Return m_Description
			End Get
			Set(ByVal value As String)
				SetFieldValue(Of String)(m_Description, value, "Description")
			End Set
		End Property

		Public Property ExclusionTypeId() As Integer
			Get
				Return m_ExclusionTypeId
			End Get
			Set(ByVal value As Integer)
				SetFieldValue(Of Integer)(m_ExclusionTypeId, value, "ExclusionTypeId")
			End Set
		End Property

#End Region

		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
			' A value of "   " is set to Nothing here so the member is omitted, and
			' OnSerializedMethod then leaves String.Empty in its place.
			If String.IsNullOrWhiteSpace(Me.m_Description) Then
				Me.m_Description = Nothing
			End If
		End Sub

		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
			If Me.m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
		End Sub

		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
			' This covers payloads that omitted Description, since the deserializer bypasses the
			' constructor that would have set String.Empty.
			If Me.m_Description Is Nothing Then
				Me.m_Description = String.Empty
			End If
		End Sub
	End Class

End Namespace
