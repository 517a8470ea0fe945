' Defines the message pair for loading one reinsurer record: the request carries a single
' company-broker id, and the response returns a ReinsuranceCompanyBroker object with a success
' flag. Request and Response bind these payload classes into RequestBase and ResponseBase under
' the wrapper names set in their MessageContract attributes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrativeService.LoadReinsurerDetails

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
		Public Sub New()
			MyBase.New()
		End Sub
		''' <summary>
		''' The private field is the data member, not the property, so serialization skips the
		''' setter; an id of 0 is left out of the message and reads back as 0.
		''' </summary>
		<DataMember(Name:="ReinsurerCompanyBrokerId", EmitDefaultValue:=False)>
		Private m_ReinsurerCompanyBrokerId As Integer
		Public Property ReinsurerCompanyBrokerId As Integer
			Get
				Return m_ReinsurerCompanyBrokerId
			End Get
			Set(value As Integer)
				m_ReinsurerCompanyBrokerId = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase
		Public Sub New()
			MyBase.New()
		End Sub
		<DataMember(Name:="Reinsurer", EmitDefaultValue:=False)>
		Private m_Reinsurer As ReinsuranceCompanyBroker
		Public Property Reinsurer As ReinsuranceCompanyBroker
			Get
				Return m_Reinsurer
			End Get
			Set(value As ReinsuranceCompanyBroker)
				m_Reinsurer = value
			End Set
		End Property
		''' <summary>
		''' False is omitted from the wire and deserializes as False again, so an absent flag and a
		''' failed load look the same to the receiver.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean
		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="LoadReinsurerDetails.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class

	<MessageContract(WrapperName:="LoadReinsurerDetails.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
		Public Sub New()
			MyBase.New()
		End Sub
	End Class


End Namespace
