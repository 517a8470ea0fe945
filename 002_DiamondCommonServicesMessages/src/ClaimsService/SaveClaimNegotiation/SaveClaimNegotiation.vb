' Contracts for saving claim negotiation records. The request sends a collection of
' ClaimNegotiation with the claim control id, claimant number, feature number and the number of
' the negotiation being edited. The response returns a success flag. Request and Response bind
' these payloads to named message wrappers through their generic base classes.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Feature
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimNegotiation
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' The wire name is ClaimPIPNegotiations, the same element name the PIP negotiation
		''' contract uses, while this field holds ClaimNegotiation items. Renaming either side
		''' breaks compatibility with existing clients.
		''' </summary>
		<DataMember(Name:="ClaimPIPNegotiations", EmitDefaultValue:=False)>
		Private m_ClaimNegotiations As InsCollection(Of ClaimNegotiation)
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Integer
		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
		Private m_ClaimFeatureNum As Integer
		''' <summary>
		''' Zero is the integer default and is not sent, so a receiver cannot tell a zero value from
		''' an absent one.
		''' </summary>
		<DataMember(Name:="ClaimNegotiationNumInEdit", EmitDefaultValue:=False)>
		Private m_ClaimNegotiationNumInEdit As Integer

		Public Sub New()

		End Sub

		Public Property ClaimNegotiations() As InsCollection(Of ClaimNegotiation)
			Get
				Return m_ClaimNegotiations
			End Get
			Set(ByVal value As InsCollection(Of ClaimNegotiation))
				m_ClaimNegotiations = value
			End Set
		End Property

		Public Property ClaimControlId() As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(ByVal value As Integer)
				m_ClaimControlId = value
			End Set
		End Property

		Public Property ClaimantNum() As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimantNum = value
			End Set
		End Property



		Public Property ClaimFeatureNum() As Integer
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(ByVal value As Integer)
				m_ClaimFeatureNum = value
			End Set
		End Property

		Public Property ClaimNegotiationNumInEdit() As Integer
			Get
				Return m_ClaimNegotiationNumInEdit
			End Get
			Set(ByVal value As Integer)
				m_ClaimNegotiationNumInEdit = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' A False result is omitted and reads back as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Sub New()

		End Sub

		Public Property Success() As Boolean
			Get
				Return m_Success
			End Get
			Set(ByVal value As Boolean)
				m_Success = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveClaimNegotiation.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveClaimNegotiation.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
