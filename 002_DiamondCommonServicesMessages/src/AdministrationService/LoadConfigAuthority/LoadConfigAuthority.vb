' Defines the messages for loading configuration authorities. The request adds no fields; the
' response returns the ConfigAuthority collection together with lookup data: available coverage
' codes, sub-coverage codes grouped by coverage code, and the coverage codes currently assigned
' per LOB. Every member uses EmitDefaultValue False, so any member left as Nothing is dropped from
' the message and read back as Nothing.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports diamond.Common.Objects.Administration
Imports diamond.Common.Objects

Namespace AdministrationService.LoadConfigAuthority
	<DataContract()> _
	Public Class RequestData

		Inherits RequestDataBase

	End Class
	''' <summary>
	''' Response data from LoadConfigAuthority.
	''' </summary>
	<DataContract()>
	<KnownType(GetType(ConfigAuthority))> _
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Wire name Authorities is set explicitly; the auto-properties further down have no Name,
		''' so their property names are their wire names and renaming them changes the contract.
		''' </summary>
		<DataMember(Name:="Authorities", EmitDefaultValue:=False)>
		Private m_Authorities As InsCollection(Of ConfigAuthority)

		''' <summary>
		''' An empty collection is still written and arrives empty, unlike Nothing.
		''' </summary>
		Public Property Authorities() As InsCollection(Of ConfigAuthority)
			Get
				Return m_Authorities
			End Get
			Set(ByVal value As InsCollection(Of ConfigAuthority))
				m_Authorities = value
			End Set
		End Property
		''' <summary>
		'''  As List of KeyValuePairs(CoverageCodeId, CoverageCodeDescription)
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property AvailableCoverageCodes As List(Of KeyValuePair(Of Integer, String))
		''' <summary>
		''' As Dictionary(Of CoverageCodeId, List of SubCoverageCodes as KeyValuePairs(SubCoverageCodeId, SubCoverageCodeDescription))
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property AvailableSubCoverageCodes As Dictionary(Of Integer, List(Of KeyValuePair(Of Integer, String)))
		''' <summary>
		''' Dictionary(Of LOB, Array of CoverageCodes for the LOB) for all current assigned coverage codes
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property CoverageCodesByLob As Dictionary(Of Integer, Integer())
		<OnSerializing()> _
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

		End Sub
		<OnSerialized()> _
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

		End Sub
		<OnDeserialized()> _
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

		End Sub
	End Class

	<MessageContract(WrapperName:="LoadConfigAuthority.Request")> _
	Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadConfigAuthority.Response")> _
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
