' Carries the same four-key request and lazily created report response as the auto report load,
' here for the property report object type. Request and Response bind the bodies to the generic
' message bases under the LoadCLUEPropertyReportObject wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.ThirdParty.ReportObjects.CLUEPersonalProperty

Namespace ThirdPartyService.LoadCLUEPropertyReportObject

	<DataContract()>
	Public Class RequestData : Inherits RequestDataBase

		''' <summary>
		''' Zero is the default, so a PolicyId of 0 is omitted from the wire and arrives as 0 again.
		''' The other keys behave the same way.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)>
		Private m_PolicyImageNum As Integer

		<DataMember(Name:="UnitNum", EmitDefaultValue:=False)>
		Private m_UnitNum As Integer

		<DataMember(Name:="ChoicePointTransmissionNum", EmitDefaultValue:=False)>
		Private m_ChoicePointTransmissionNum As Integer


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


	End Class

	<DataContract()>
	<KnownType(GetType(ReportData))>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="ReportData", EmitDefaultValue:=False)>
		Private m_ReportData As ReportData

		Public Property ReportData() As ReportData
			Get
				' A deserialized response without a ReportData element leaves the field Nothing.
				' This getter then hands back a fresh, empty ReportData instead, so callers can
				' read its members without a null check.
				If m_ReportData Is Nothing Then m_ReportData = New ReportData
				Return m_ReportData
			End Get
			Set(value As ReportData)
				m_ReportData = value
			End Set
		End Property

	End Class


	<MessageContract(WrapperName:="LoadCLUEPropertyReportObject.Request")>
	Public Class Request : Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadCLUEPropertyReportObject.Response")>
	Public Class Response : Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
