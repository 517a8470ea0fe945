' Defines the message pair that loads agency producer information for a claim. A claim control id,
' policy id and image number go out in RequestData inside Request. The producer comes back as a
' ClaimEntity in ResponseData inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadAgencyProducerInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Zero values are dropped from the message and reappear as zero on the receiving side, so
		''' a receiver cannot tell an unset id from one set to zero.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32

		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(Value As Int32)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(Value As Int32)
				m_PolicyId = value
			End Set
		End Property

		Public Property PolicyImageNum() As Int32
			Get
				Return m_PolicyImageNum
			End Get
			Set(Value As Int32)
				m_PolicyImageNum = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A producer that is Nothing is omitted instead of being written as a nil element, and it
		''' reads back as Nothing.
		''' </summary>
		<DataMember(Name:="AgencyProducer", EmitDefaultValue:=False)> Private m_AgencyProducer As Objects.Claims.ClaimEntity

		Public Property AgencyProducer() As Objects.Claims.ClaimEntity
			Get
				Return m_AgencyProducer
			End Get

			Set(Value As Objects.Claims.ClaimEntity)
				m_AgencyProducer = Value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadAgencyProducerInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="LoadAgencyProducerInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
