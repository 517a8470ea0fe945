' Holds one claimant's data on a claim as a serializable object graph. It carries identifying
' values, the claimant, a carrier and its adjuster, financials and a representative firm, plus
' collections of litigations, medical providers, activity, underwriting notices and features. Each
' property writes through the inherited SetFieldValue. The Children property exposes most object
' members by name, with a getter and a setter, so code working on InsObject can walk and replace
' them. Some getters create an empty member on first read and others return Nothing until set,
' which decides both what callers must null-check and what DataContract serialization writes.
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Financials
Imports Diamond.Common.Objects.Claims.Claimant
Imports Diamond.Common.Objects.Claims.Activity
Namespace Objects.Claims
<Serializable(), DataContract(Name:="ClaimClaimantData", [Namespace]:="http://www.ralrolor.com/common/objects/1.0")>
<KnownType(GetType(ClaimFeatureData))>
<KnownType(GetType(ClaimActivity))>
<KnownType(GetType(Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting))>
<KnownType(GetType(ClaimLitigationData))>
<KnownType(GetType(ClaimCarrier))>
<KnownType(GetType(CarrierAdjuster))>
Partial Public Class ClaimClaimantData
	Inherits InsObject
#Region "Fields"

	''' <summary>
	''' With EmitDefaultValue False, DataContract serialization leaves out fields at their default,
	''' so a Nothing id or a ClaimantNum of 0 is not written, and on reading a missing member keeps
	''' that default.
	''' </summary>
	<DataField("claimcontrol_id")>
	<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
	Protected m_ClaimControlId As IdValue
	<DataField("claimant_num")>
	<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
	Protected m_ClaimantNum As Integer

	<DataMember(Name:="Claimant", EmitDefaultValue:=False)>
	Protected m_Claimant As ClaimantData

	''' <summary>
	''' The Carrier and CarrierAdjuster fields are Private, unlike their neighbours, so derived
	''' classes reach them only through the properties, whose getters create an empty instance.
	''' </summary>
	<DataMember(Name:="Carrier", EmitDefaultValue:=False)>
	Private m_Carrier As ClaimCarrier
	<DataMember(Name:="CarrierAdjuster", EmitDefaultValue:=False)>
	Private m_CarrierAdjuster As CarrierAdjuster

	<DataMember(Name:="Financials", EmitDefaultValue:=False)>
	Protected m_Financials As Financials

	<DataMember(Name:="ClaimantRepresentative", EmitDefaultValue:=False)>
	Protected m_ClaimantRepresentative As Firm

#End Region

#Region "Properties"

	Public Property ClaimControlId() As IdValue
		Get
			Return m_ClaimControlId
		End Get
		Set(ByVal value As IdValue)
			' The scalar properties pass True as the last SetFieldValue argument, while the object
			' and collection properties below pass False.
			SetFieldValue(Of IdValue)(m_ClaimControlId, value, "ClaimControlId", True)
		End Set
	End Property
	''' <summary>
	''' This is the ClaimCarrier.ClaimantNum for the involved party
	''' </summary>
	Public Property ClaimantNum() As Integer
		Get
			Return m_ClaimantNum
		End Get
		Set(ByVal value As Integer)
			SetFieldValue(Of Integer)(m_ClaimantNum, value, "ClaimantNum", True)
		End Set
	End Property
	''' <summary>
	''' This is the Claimant (name)
	''' </summary>
	Public Property Claimant() As ClaimantData
		Get
			' Returns Nothing until a claimant is assigned or deserialized; there is no
			' create-on-read here.
			Return m_Claimant
		End Get
		Set(ByVal value As ClaimantData)
			SetFieldValue(Of ClaimantData)(m_Claimant, value, "Claimant", False)
		End Set
	End Property

	Public Property Carrier() As ClaimCarrier
		Get
			' Reading Carrier never returns Nothing: the first read stores a new empty
			' ClaimCarrier in the field, so even a read-only check makes the carrier appear in
			' serialized output instead of being omitted.
			If m_Carrier Is Nothing Then
				m_Carrier = New ClaimCarrier
			End If
			Return m_Carrier
		End Get
		Set(ByVal value As ClaimCarrier)
			' The setter can still store Nothing; the next read then replaces it with a fresh
			' empty carrier.
			SetFieldValue(Of ClaimCarrier)(m_Carrier, value, "Carrier", False)
		End Set
	End Property

	Public Property CarrierAdjuster() As CarrierAdjuster
		Get
			If m_CarrierAdjuster Is Nothing Then
				m_CarrierAdjuster = New CarrierAdjuster
			End If
			Return m_CarrierAdjuster
		End Get
		Set(ByVal value As CarrierAdjuster)
			SetFieldValue(Of CarrierAdjuster)(m_CarrierAdjuster, value, "CarrierAdjuster", False)
		End Set
	End Property

	<DataMember(Name:="Litigations", EmitDefaultValue:=False)>
	Protected m_Litigations As InsCollection(Of ClaimLitigationData)
	Public Property Litigations() As InsCollection(Of ClaimLitigationData)
		Get
			' Litigations and MedicalProviders follow the same create-on-first-read pattern, so
			' callers can add items without a null check.
			If m_Litigations Is Nothing Then
				m_Litigations = New InsCollection(Of ClaimLitigationData)
			End If
			Return m_Litigations
		End Get
		Set(ByVal value As InsCollection(Of ClaimLitigationData))
			SetFieldValue(Of InsCollection(Of ClaimLitigationData))(m_Litigations, value, "Litigations", False)
		End Set
	End Property

	<DataMember(Name:="MedicalProviders", EmitDefaultValue:=False)>
	Protected m_MedicalProviders As InsCollection(Of MedicalProvider)
	Public Property MedicalProviders() As InsCollection(Of MedicalProvider)
		Get
			If m_MedicalProviders Is Nothing Then
				m_MedicalProviders = New InsCollection(Of MedicalProvider)
			End If
			Return m_MedicalProviders
		End Get
		Set(ByVal value As InsCollection(Of MedicalProvider))
			SetFieldValue(Of InsCollection(Of MedicalProvider))(m_MedicalProviders, value, "MedicalProviders", False)
		End Set
	End Property

	<DataMember(Name:="Activity", EmitDefaultValue:=False)>
	Protected m_Activity As InsCollection(Of ClaimActivity)
	Public Property Activity() As InsCollection(Of ClaimActivity)
		Get

			' Unlike Litigations, Activity returns the field as is, so it stays Nothing until it
			' is assigned or deserialized with the member present, and callers must check before
			' adding items; NotifyUnderwriting, Financials and Feature behave the same way.
			Return m_Activity
		End Get
		Set(ByVal value As InsCollection(Of ClaimActivity))
			SetFieldValue(Of InsCollection(Of ClaimActivity))(m_Activity, value, "Activity", False)
		End Set
	End Property

	<DataMember(Name:="NotifyUnderwriting", EmitDefaultValue:=False)>
	Protected m_NotifyUnderwriting As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)
	Public Property NotifyUnderwriting() As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)
		Get
			Return m_NotifyUnderwriting
		End Get
		Set(ByVal value As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting))
			SetFieldValue(Of InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting))(m_NotifyUnderwriting, value, "NotifyUnderwriting", False)
		End Set
	End Property


	Public Property Financials() As Financials
		Get
			Return m_Financials
		End Get
		Set(ByVal value As Financials)
			SetFieldValue(Of Financials)(m_Financials, value, "Financials", False)
		End Set
	End Property

	<DataMember(Name:="Feature", EmitDefaultValue:=False)>
	Protected m_Feature As InsCollection(Of ClaimFeatureData)
	Public Property Feature() As InsCollection(Of ClaimFeatureData)
		Get
			Return m_Feature
		End Get
		Set(ByVal value As InsCollection(Of ClaimFeatureData))
			SetFieldValue(Of InsCollection(Of ClaimFeatureData))(m_Feature, value, "Feature", False)
		End Set
	End Property

	''' <summary>
	''' ClaimantRepresentative
	''' </summary>
	Public Property ClaimantRepresentative() As Firm
		Get
			' Same create-on-first-read rule as Carrier, so once anything has read this property,
			' an unused representative is serialized as an empty Firm.
			If m_ClaimantRepresentative Is Nothing Then
				m_ClaimantRepresentative = New Firm
			End If
			Return m_ClaimantRepresentative
		End Get
		Set(ByVal value As Firm)
			SetFieldValue(Of Firm)(m_ClaimantRepresentative, value, "ClaimantRepresentative", False)
		End Set
	End Property

	''' <summary>
	''' Excluded from serialization, so a deserialized instance starts with Nothing here and
	''' rebuilds the registry on its first access to Children.
	''' </summary>
	<NonSerialized()>
	Private m_Children As Children(Of ClaimClaimantData)
	Public Overrides ReadOnly Property Children() As Children
		Get
			If m_Children Is Nothing Then
				' Built once per instance on first access, from the registry returned by
				' MyBase.Children.
				m_Children = New Children(Of ClaimClaimantData)(MyBase.Children)
				' Each Add pairs a member name with getter and setter lambdas that go through the
				' public properties. Reading Carrier, CarrierAdjuster, Litigations or
				' ClaimantRepresentative through the registry therefore creates the empty
				' instance, and writes run through SetFieldValue. A new child member must be
				' registered here to be reachable by name.
				m_Children.Add(Of ClaimantData)("Claimant", Function(x As ClaimClaimantData) x.Claimant, Sub(x As ClaimClaimantData, y As ClaimantData) x.Claimant = y)
				m_Children.Add(Of ClaimCarrier)("Carrier", Function(x As ClaimClaimantData) x.Carrier, Sub(x As ClaimClaimantData, y As ClaimCarrier) x.Carrier = y)
				m_Children.Add(Of CarrierAdjuster)("CarrierAdjuster", Function(x As ClaimClaimantData) x.CarrierAdjuster, Sub(x As ClaimClaimantData, y As CarrierAdjuster) x.CarrierAdjuster = y)
				m_Children.Add(Of InsCollection(Of ClaimLitigationData))("Litigations", Function(x As ClaimClaimantData) x.Litigations, Sub(x As ClaimClaimantData, y As InsCollection(Of ClaimLitigationData)) x.Litigations = y)
				m_Children.Add(Of InsCollection(Of ClaimActivity))("Activity", Function(x As ClaimClaimantData) x.Activity, Sub(x As ClaimClaimantData, y As InsCollection(Of ClaimActivity)) x.Activity = y)
				m_Children.Add(Of InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting))("NotifyUnderwriting", Function(x As ClaimClaimantData) x.NotifyUnderwriting, Sub(x As ClaimClaimantData, y As InsCollection(Of Diamond.Common.Objects.Claims.NotifyUnderwriting.NotifyUnderwriting)) x.NotifyUnderwriting = y)
				m_Children.Add(Of Financials)("Financials", Function(x As ClaimClaimantData) x.Financials, Sub(x As ClaimClaimantData, y As Financials) x.Financials = y)
				m_Children.Add(Of InsCollection(Of ClaimFeatureData))("Feature", Function(x As ClaimClaimantData) x.Feature, Sub(x As ClaimClaimantData, y As InsCollection(Of ClaimFeatureData)) x.Feature = y)
				m_Children.Add(Of Firm)("ClaimantRepresentative", Function(x As ClaimClaimantData) x.ClaimantRepresentative, Sub(x As ClaimClaimantData, y As Firm) x.ClaimantRepresentative = y)
			End If
			Return m_Children
		End Get
	End Property
#End Region

#Region "Serialization Methods"
	<OnSerializing()>
	Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
	End Sub

	<OnSerialized()>
	Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
	End Sub

	<OnDeserialized()>
	Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
	End Sub
#End Region

End Class
End Namespace
