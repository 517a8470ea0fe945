' Defines the message pair that loads one claimant of a claim. The claim control id and claimant
' number travel in RequestData inside Request, and the claimant object comes back in ResponseData
' inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.LoadClaimantInfo

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Int32
		''' <summary>
		''' Both numbers are omitted when they are zero and read back as zero.
		''' </summary>
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Int32

		Public Property ClaimControlId() As Int32
			Get
				Return m_ClaimControlId
			End Get
			Set(Value As Int32)
				m_ClaimControlId = Value
			End Set
		End Property

		Public Property ClaimantNum() As Int32
			Get
				Return m_ClaimantNum
			End Get
			Set(Value As Int32)
				m_ClaimantNum = Value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' When no claimant is set, the member is omitted and the receiver gets Nothing.
		''' </summary>
		<DataMember(Name:="Claimant", EmitDefaultValue:=False)> Private m_Claimant As Objects.Claims.Claimant.Claimant

		Public Property Claimant() As Objects.Claims.Claimant.Claimant
			Get
				Return m_Claimant
			End Get

			Set(value As Objects.Claims.Claimant.Claimant)
				m_Claimant = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="LoadClaimantInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="LoadClaimantInfo.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
