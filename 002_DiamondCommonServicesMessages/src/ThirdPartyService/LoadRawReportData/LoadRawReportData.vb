' Defines the messages for fetching the raw text of a stored report and the raw text that was sent
' for it. The request keys the lookup by policy, image, unit, transmission number and product
' type. ResponseData holds the two strings and uses serialization callbacks so that blank text is
' not written and is never seen as Nothing. OnSerializing and then OnSerialized run around each
' write, and OnDeserialized runs after each read.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint

Namespace ThirdPartyService.LoadRawReportData


	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
		Private m_UnitNum As Integer

		<DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
		Private m_ChoicePointTransmissionNum As Integer

		''' <summary>
		''' The member is omitted when it holds the enum's zero value.
		''' </summary>
		<DataMember(Name:="ProductType", EmitDefaultValue:=False)> _
	Private m_ProductType As ProductType

		Public Property PolicyId() As Integer
			Get
				Return m_PolicyId
			End Get
			Set(ByVal value As Integer)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Integer
			Get
				Return m_PolicyImageNum
			End Get
			Set(ByVal value As Integer)
				m_PolicyImageNum = value
			End Set
		End Property


		Public Property UnitNum() As Integer
			Get
				Return m_UnitNum
			End Get
			Set(ByVal value As Integer)
				m_UnitNum = value
			End Set
		End Property

		Public Property ChoicePointTransmissionNum() As Integer
			Get
				Return m_ChoicePointTransmissionNum
			End Get
			Set(ByVal value As Integer)
				m_ChoicePointTransmissionNum = value
			End Set
		End Property
		Public Property ProductType() As ProductType
			Get
				Return m_ProductType
			End Get
			Set(ByVal Value As ProductType)
				m_ProductType = Value
			End Set
		End Property


	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' The String.Empty initializer does not run when DataContractSerializer builds this object
		''' from a message. That is why OnDeserializedMethod restores Empty for members that were
		''' absent.
		''' </summary>
		<DataMember(Name:="RawReportData", EmitDefaultValue:=False)>
		Private m_RawReportData As String = String.Empty

		<DataMember(Name:="RawSentData", EmitDefaultValue:=False)>
		Private m_RawSentData As String = String.Empty

		Public Property RawReportData() As String
			Get
				Return m_RawReportData
			End Get
			Set(value As String)
				m_RawReportData = value
			End Set
		End Property

		Public Property RawSentData() As String
			Get
				Return m_RawSentData
			End Get
			Set(value As String)
				m_RawSentData = value
			End Set
		End Property

		'===
		'=== Serialization Control
		'===
		<OnSerializing()>
		Friend Sub OnSerializingMethod(context As StreamingContext)
			'--- reset all strings
			If String.IsNullOrWhiteSpace(m_RawReportData) Then m_RawReportData = Nothing
			' Turning blank text into Nothing lets EmitDefaultValue False drop the member. For
			' example, a RawSentData of three spaces is not written, and the receiver gets
			' String.Empty.
			If String.IsNullOrWhiteSpace(m_RawSentData) Then m_RawSentData = Nothing
		End Sub

		<OnSerialized()>
		Friend Sub OnSerializedMethod(context As StreamingContext)
			'--- reset null strings
			If m_RawReportData Is Nothing Then m_RawReportData = String.Empty
			' Runs after the write and puts Empty back, so the sender's own object also ends up
			' with String.Empty where it held Nothing or whitespace before.
			If m_RawSentData Is Nothing Then m_RawSentData = String.Empty
		End Sub

		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(context As StreamingContext)
			'--- reset null strings
			If m_RawReportData Is Nothing Then m_RawReportData = String.Empty
			' Both an absent member and an explicit nil on the wire arrive here as Nothing and
			' become String.Empty.
			If m_RawSentData Is Nothing Then m_RawSentData = String.Empty
		End Sub

	End Class


	<System.ServiceModel.MessageContract(WrapperName:="LoadRawReportData.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

	<System.ServiceModel.MessageContract(WrapperName:="LoadRawReportData.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class


End Namespace
