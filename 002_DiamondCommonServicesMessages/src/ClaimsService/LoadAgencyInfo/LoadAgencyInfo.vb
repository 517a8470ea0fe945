' Defines the message pair that loads agency information for a claim. RequestData, carried by
' Request, holds a claim control id and a policy id with its image number. ResponseData, carried
' by Response, returns the agency as a ClaimEntity.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadAgencyInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' All three ids are omitted when they are zero and arrive as zero, so the service cannot
		''' tell a zero from an id that was never set.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32

		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(Value As Int32)
				m_ClaimControlId = Value
			End Set
		End Property

		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get
			Set(Value As Int32)
				m_PolicyId = Value
			End Set
		End Property

		Public Property PolicyImageNum() As Int32
			Get
				Return m_PolicyImageNum
			End Get
			Set(Value As Int32)
				m_PolicyImageNum = Value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' When the agency is Nothing it is left out of the response, and the receiver reads
		''' Nothing.
		''' </summary>
		<DataMember(Name:="Agency", EmitDefaultValue:=False)> Private m_Agency As Objects.Claims.ClaimEntity

		Public Property Agency() As Objects.Claims.ClaimEntity
			Get
				Return m_Agency
			End Get

			Set(Value As Objects.Claims.ClaimEntity)
				m_Agency = Value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadAgencyInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="LoadAgencyInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
