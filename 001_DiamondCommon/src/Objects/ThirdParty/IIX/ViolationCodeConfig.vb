' Describes how one IIX violation code is configured for a company, line of business and state
' over an effective and expiration date range. It records whether the violation is major and
' whether points and a surcharge apply. It also records which surcharge, accident-violation,
' conviction and source type ids go with it. It is a flat record: each field maps to a column by
' DataField and to the wire by DataMember, and each setter routes through SetFieldValue. The only
' logic sits in the serialization hooks, which keep the code string out of the output when blank
' and non-null in memory afterwards.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Enums.Settings
Imports Diamond.Common.SafeValue

Namespace Objects.ThirdParty.IIX
	<Serializable()>
	<DataContract(Name:="ViolationCodeConfig", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
	<DataTable("Connection_Company", "ViolationCodeConfig", "violationcodeconfig_id", "violationcodeconfig_id")>
	<DataFieldMissing("added_date")>
	Public Class ViolationCodeConfig
		Inherits InsObject

#Region "Fields"

		''' <summary>
		''' Together with MajorSurchargeTypeId and MinorSurchargeTypeId, this gives three separate
		''' surcharge type ids. The class stores each as given and chooses between none of them.
		''' </summary>
		<DataField("accidentsurchargetype_id")>
		<DataMember(Name:="AccidentSurchargeTypeId", EmitDefaultValue:=False)>
		Protected m_AccidentSurchargeTypeId As Int32

		<DataField("accidentsviolationstype_id")>
		<DataMember(Name:="AccidentsViolationsTypeId", EmitDefaultValue:=False)>
		Protected m_AccidentsViolationsTypeId As Int32

		''' <summary>
		''' Boolean members with EmitDefaultValue False are omitted when False and read back as
		''' False, so a round trip keeps their value.
		''' </summary>
		<DataField("apply_points")>
		<DataMember(Name:="ApplyPoints", EmitDefaultValue:=False)>
		Protected m_ApplyPoints As Boolean

		''' <summary>
		''' Int32 members left at 0 are not written and are read back as 0, so 0 stays the unset
		''' value across a round trip.
		''' </summary>
		<DataField("company_id")>
		<DataMember(Name:="CompanyId", EmitDefaultValue:=False)>
		Protected m_CompanyId As Int32

		''' <summary>
		''' EffectiveDate and ExpirationDate have no initializer, so a new instance holds the zero
		''' DateTime in both, and that value is omitted when serialized. The class keeps the two
		''' dates as given; any ordering between them is not enforced here.
		''' </summary>
		<DataField("eff_date")>
		<DataMember(Name:="EffectiveDate", EmitDefaultValue:=False)>
		Protected m_EffectiveDate As DateTime

		<DataField("exp_date")>
		<DataMember(Name:="ExpirationDate", EmitDefaultValue:=False)>
		Protected m_ExpirationDate As DateTime

		<DataField("is_major_violation")>
		<DataMember(Name:="IsMajorViolation", EmitDefaultValue:=False)>
		Protected m_IsMajorViolation As Boolean

		<DataField("majorsurchargetype_id")>
		<DataMember(Name:="MajorSurchargeTypeId", EmitDefaultValue:=False)>
		Protected m_MajorSurchargeTypeId As Int32

		<DataField("minorsurchargetype_id")>
		<DataMember(Name:="MinorSurchargeTypeId", EmitDefaultValue:=False)>
		Protected m_MinorSurchargeTypeId As Int32

		<DataField("lob_id")>
		<DataMember(Name:="LobId", EmitDefaultValue:=False)>
		Protected m_LobId As Int32

		<DataField("iixviolationcodeconfig_id")>
		<DataMember(Name:="ViolationCodeConfigId", EmitDefaultValue:=False)>
		Protected m_ViolationCodeConfigId As Int32

		''' <summary>
		''' Has no initializer, so a new instance returns Nothing from ViolationCode until it is set
		''' or a serialization hook runs.
		''' </summary>
		<DataField("iix_violation_code")>
		<DataMember(Name:="ViolationCode", EmitDefaultValue:=False)>
		Protected m_ViolationCode As String

		<DataField("state_id")>
		<DataMember(Name:="StateId", EmitDefaultValue:=False)>
		Protected m_StateId As Int32

		<DataField("surcharge")>
		<DataMember(Name:="Surcharge", EmitDefaultValue:=False)>
		Protected m_Surcharge As Boolean

		<DataField("violationconvictiontype_id")>
		<DataMember(Name:="ViolationConvictionTypeId", EmitDefaultValue:=False)>
		Protected m_ViolationConvictionTypeId As Int32

		<DataField("violationsource_id")>
		<DataMember(Name:="ViolationSourceId", EmitDefaultValue:=False)>
		Protected m_ViolationSourceId As Int32

#End Region

#Region "Properties Access"

		''' <summary>
		''' Every setter in this class passes True as the last argument to SetFieldValue, the same
		''' as in Transmission, while ResponsePacket.Entities and the InquiryIdentificationSection
		''' parts pass False.
		''' </summary>
		Public Property AccidentSurchargeTypeId As Int32
			Get
				Return m_AccidentSurchargeTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_AccidentSurchargeTypeId, value, "AccidentSurchargeTypeId", True)
			End Set
		End Property

		Public Property AccidentsViolationsTypeId As Int32
			Get
				Return m_AccidentsViolationsTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_AccidentsViolationsTypeId, value, "AccidentsViolationsTypeId", True)
			End Set
		End Property

		Public Property ApplyPoints As Boolean
			Get
				Return m_ApplyPoints
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_ApplyPoints, value, "ApplyPoints", True)
			End Set
		End Property

		Public Property CompanyId As Int32
			Get
				Return m_CompanyId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_CompanyId, value, "CompanyId", True)
			End Set
		End Property

		Public Property EffectiveDate As DateTime
			Get
				Return m_EffectiveDate
			End Get
			Set(value As DateTime)
				SetFieldValue(Of DateTime)(m_EffectiveDate, value, "EffectiveDate", True)
			End Set
		End Property

		Public Property ExpirationDate As DateTime
			Get
				Return m_ExpirationDate
			End Get
			Set(value As DateTime)
				SetFieldValue(Of DateTime)(m_ExpirationDate, value, "ExpirationDate", True)
			End Set
		End Property

		Public Property IsMajorViolation As Boolean
			Get
				Return m_IsMajorViolation
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_IsMajorViolation, value, "IsMajorViolation", True)
			End Set
		End Property

		Public Property MajorSurchargeTypeId As Int32
			Get
				Return m_MajorSurchargeTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_MajorSurchargeTypeId, value, "MajorSurchargeTypeId", True)
			End Set
		End Property

		Public Property MinorSurchargeTypeId As Int32
			Get
				Return m_MinorSurchargeTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_MinorSurchargeTypeId, value, "MinorSurchargeTypeId", True)
			End Set
		End Property

		Public Property LobId As Int32
			Get
				Return m_LobId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_LobId, value, "LobId", True)
			End Set
		End Property

		Public Property ViolationCodeConfigId As Int32
			Get
				Return m_ViolationCodeConfigId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_ViolationCodeConfigId, value, "ViolationCodeConfigId", True)
			End Set
		End Property

		Public Property ViolationCode As String
			Get
				Return m_ViolationCode
			End Get
			Set(value As String)
				SetFieldValue(Of String)(m_ViolationCode, value, "ViolationCode", True)
			End Set
		End Property

		Public Property StateId As Int32
			Get
				Return m_StateId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_StateId, value, "StateId", True)
			End Set
		End Property

		Public Property Surcharge As Boolean
			Get
				Return m_Surcharge
			End Get
			Set(value As Boolean)
				SetFieldValue(Of Boolean)(m_Surcharge, value, "Surcharge", True)
			End Set
		End Property

		Public Property ViolationConvictionTypeId As Int32
			Get
				Return m_ViolationConvictionTypeId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_ViolationConvictionTypeId, value, "ViolationConvictionTypeId", True)
			End Set
		End Property

		Public Property ViolationSourceId As Int32
			Get
				Return m_ViolationSourceId
			End Get
			Set(value As Int32)
				SetFieldValue(Of Int32)(m_ViolationSourceId, value, "ViolationSourceId", True)
			End Set
		End Property

#End Region

		<OnSerializing>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			' A blank or whitespace code becomes Nothing, so EmitDefaultValue False leaves it out
			' of the output.
			If String.IsNullOrWhiteSpace(m_ViolationCode) Then m_ViolationCode = Nothing
		End Sub

		<OnSerialized>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			' Runs after writing even when the code was never set, so serializing a new instance
			' changes ViolationCode from Nothing to an empty string. A code of two spaces likewise
			' comes back as an empty string.
			If m_ViolationCode Is Nothing Then m_ViolationCode = String.Empty
		End Sub

		<OnDeserialized>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			' A code missing from the input is read as Nothing and turned into an empty string, so
			' a freshly deserialized instance returns an empty string rather than Nothing.
			If m_ViolationCode Is Nothing Then m_ViolationCode = String.Empty
		End Sub

	End Class
End Namespace
