' Holds one adjuster-and-coverage row for a claims inquiry as a serializable data contract. Each
' protected field carries two mappings, a DataField name and a DataMember name, and a public
' property exposes it. Reads return the field directly, but every write goes through the inherited
' SetFieldValue, so the base class handles all assignments the same way. The three serializer
' callbacks are attached but hold no logic.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes

Namespace Objects.Claims
	<DataContract(Name:="InquiryPersonnel", [Namespace]:="http://www.ralrolor.com/common/objects/1.0"),
	Serializable()>
	Public Class InquiryPersonnel
		Inherits InsObject

#Region " Data Members "

		''' <summary>
		''' EmitDefaultValue is False on every member here, so a field still at its type default is
		''' left out of the serialized payload: a zero number, a zero enum value or a Nothing
		''' string. An empty string is not the String default, so a name left as String.Empty is
		''' still written.
		''' </summary>
		<DataField("adjuster_name")>
		<DataMember(Name:="AdjusterName", EmitDefaultValue:=False)>
		Protected m_AdjusterName As String = String.Empty

		<DataField("claimant_num")>
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Protected m_ClaimantNum As Integer

		<DataField("claimfeature_num")>
		<DataMember(Name:="FeatureNum", EmitDefaultValue:=False)>
		Protected m_FeatureNum As Integer

		<DataField("subexposure_dscr")>
		<DataMember(name:="SubExposureDescription", EmitDefaultValue:=False)>
		Protected m_SubExposureDescription As String = String.Empty

		<DataField("coverage_dscr")>
		<DataMember(Name:="CoverageDescription", EmitDefaultValue:=False)>
		Protected m_CoverageDescription As String = String.Empty

		<DataField("subcoverage_dscr")>
		<DataMember(Name:="SubCoverageDescription", EmitDefaultValue:=False)>
		Protected m_SubCoverageDescription As String = String.Empty

		<DataField("claimadjustertype_id")>
		<DataMember(Name:="AdjusterTypeId", EmitDefaultValue:=False)>
		Protected m_AdjusterTypeId As Enums.Claims.ClaimsAdjusterType

		<DataField("adjuster_phone_num")>
		<DataMember(Name:="AdjusterPhone", EmitDefaultValue:=False)>
		Protected m_AdjusterPhone As String

		<DataField("adjuster_phone_ext")>
		<DataMember(Name:="AdjusterPhoneExt", EmitDefaultValue:=False)>
		Protected m_AdjusterPhoneExt As Integer

		<DataField("adjuster_phonetype_id")>
		<DataMember(Name:="AdjusterPhoneTypeId", EmitDefaultValue:=False)>
		Protected m_AdjusterPhoneTypeId As Enums.PhoneType

		<DataField("adjuster_email_address")>
		<DataMember(Name:="AdjusterEmail", EmitDefaultValue:=False)>
		Protected m_AdjusterEmail As String = String.Empty

#End Region

#Region " Public Properties "

		Public Property AdjusterName() As String
			Get
				Return m_AdjusterName
			End Get
			Set(value As String)
				' Each setter passes its own property name and True to the base class; every
				' existing setter keeps that name string identical to the property name.
				Me.SetFieldValue(m_AdjusterName, value, "AdjusterName", True)
			End Set
		End Property

		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(value As Integer)
				' A ClaimantNum of 0 equals the Integer default and is dropped from the payload,
				' so a receiver cannot tell 0 apart from an unset value.
				Me.SetFieldValue(m_ClaimantNum, value, "ClaimantNum", True)
			End Set
		End Property

		Public Property FeatureNum() As Integer
			Get
				Return m_FeatureNum
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_FeatureNum, value, "FeatureNum", True)
			End Set
		End Property

		Public Property SubExposureDescription() As String
			Get
				Return m_SubExposureDescription
			End Get
			Set(value As String)
				Me.SetFieldValue(m_SubExposureDescription, value, "SubExposureDescription", True)
			End Set
		End Property

		Public Property CoverageDescription() As String
			Get
				Return m_CoverageDescription
			End Get
			Set(value As String)
				Me.SetFieldValue(m_CoverageDescription, value, "CoverageDescription", True)
			End Set
		End Property

		Public Property SubCoverageDescription() As String
			Get
				Return m_SubCoverageDescription
			End Get
			Set(value As String)
				Me.SetFieldValue(m_SubCoverageDescription, value, "SubCoverageDescription", True)
			End Set
		End Property

		Public Property AdjusterTypeId() As Enums.Claims.ClaimsAdjusterType
			Get
				Return m_AdjusterTypeId
			End Get
			Set(value As Enums.Claims.ClaimsAdjusterType)
				Me.SetFieldValue(m_AdjusterTypeId, value, "AdjusterTypeId", True)
			End Set
		End Property

		Public Property AdjusterPhone() As String
			Get
				Return m_AdjusterPhone
			End Get
			Set(value As String)
				Me.SetFieldValue(m_AdjusterPhone, value, "AdjusterPhone", True)
			End Set
		End Property

		Public Property AdjusterPhoneExt() As Integer
			Get
				Return m_AdjusterPhoneExt
			End Get
			Set(value As Integer)
				Me.SetFieldValue(m_AdjusterPhoneExt, value, "AdjusterPhoneExt", True)
			End Set
		End Property

		Public Property AdjusterPhoneTypeId() As Enums.PhoneType
			Get
				Return m_AdjusterPhoneTypeId
			End Get
			Set(value As Enums.PhoneType)
				Me.SetFieldValue(m_AdjusterPhoneTypeId, value, "AdjusterPhoneTypeId", True)
			End Set
		End Property

		Public Property AdjusterEmail() As String
			Get
				Return m_AdjusterEmail
			End Get
			Set(value As String)
				Me.SetFieldValue(m_AdjusterEmail, value, "AdjusterEmail", True)
			End Set
		End Property

#End Region

#Region " Serialization Code "

		''' <summary>
		''' The serializer finds these callbacks by attribute, not by name or visibility, so being
		''' Friend does not stop them running before serialization, after it, and after
		''' deserialization.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
		End Sub

#End Region

	End Class

End Namespace
