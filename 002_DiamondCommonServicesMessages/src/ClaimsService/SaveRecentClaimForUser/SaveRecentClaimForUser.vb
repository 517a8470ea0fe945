' Defines the message pair that saves a recent claim for a user, given the claim number and
' claimant name. RequestData, carried by Request, holds both strings. ResponseData, carried by
' Response, reports Success.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveRecentClaimForUser

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)> Private m_ClaimNumber As String
		<DataMember(Name:="ClaimantName", EmitDefaultValue:=False)> Private m_ClaimantName As String

		Public Property ClaimNumber() As String
			Get
				Return m_ClaimNumber
			End Get

			Set(Value As String)
				m_ClaimNumber = Value
			End Set
		End Property

		Public Property ClaimantName() As String
			Get
				' The getter turns Nothing into String.Empty on read. The serializer works on the
				' field, however, so a Nothing name is still left out of the message.
				If m_ClaimantName Is Nothing Then m_ClaimantName = String.Empty
				Return m_ClaimantName
			End Get
			Set(Value As String)
				m_ClaimantName = Value
			End Set
		End Property


		''' <summary>
		''' An empty or whitespace claim number is cleared to Nothing before writing, so that it is
		''' omitted.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_ClaimNumber) Then m_ClaimNumber = Nothing
		End Sub

		''' <summary>
		''' Restores String.Empty after writing, so the sender's object does not keep Nothing.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
		End Sub

		''' <summary>
		''' An omitted claim number arrives as Nothing and becomes String.Empty here.
		''' </summary>
		<OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_ClaimNumber Is Nothing Then m_ClaimNumber = String.Empty
		End Sub

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(Value As Boolean)
				m_Success = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveRecentClaimForUser.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="SaveRecentClaimForUser.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class
End Namespace
