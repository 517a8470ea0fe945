' Defines the messages for loading a stored NCF report object, which is returned as a RecordGroup.
' Besides the four integer keys shared with the other report loads, the request names a
' ProductType from the imported enum. The response getter creates an empty RecordGroup when none
' was set or received. Request and Response bind the bodies to the generic message bases.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.ThirdParty.ChoicePoint
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.NCF

Namespace ThirdPartyService.LoadNCFReportObject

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
		''' An enum value equal to the enum's zero value counts as the default and is left out, so
		''' the receiver reads that same zero value.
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
	<KnownType(GetType(RecordGroup))>
	Public Class ResponseData

		Inherits ResponseDataBase

		<DataMember(Name:="ReportData", EmitDefaultValue:=False)>
		Private m_ReportData As RecordGroup

		Public Property ReportData() As RecordGroup
			Get
				' The serializer reads the field, not this property, so only callers see the
				' RecordGroup created here. It is sent only if something read or set ReportData
				' before serializing.
				If m_ReportData Is Nothing Then m_ReportData = New RecordGroup
				Return m_ReportData
			End Get
			Set(value As RecordGroup)
				m_ReportData = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadNCFReportObject.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadNCFReportObject.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
