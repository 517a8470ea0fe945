' Contracts for saving PIP negotiation records, addressed by claim control id, claimant number and
' feature number, with a success flag in the reply. The request mirrors the SaveClaimNegotiation
' request but has no in-edit negotiation number.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Feature
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveClaimPIPNegotiation
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A Nothing collection is left out of the message, while an empty collection is still sent
		''' as an empty element.
		''' </summary>
		<DataMember(Name:="ClaimPIPNegotiations", EmitDefaultValue:=False)>
		Private m_ClaimPIPNegotiations As InsCollection(Of ClaimPIPNegotiation)
		''' <summary>
		''' These three integers are sent alongside the collection, and each is dropped from the
		''' message when it is zero.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
		Private m_ClaimControlId As Integer
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
		Private m_ClaimantNum As Integer
		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
		Private m_ClaimFeatureNum As Integer

		Public Sub New()

		End Sub

		Public Property ClaimPIPNegotiations() As InsCollection(Of ClaimPIPNegotiation)
			Get
				Return m_ClaimPIPNegotiations
			End Get
			Set(ByVal value As InsCollection(Of ClaimPIPNegotiation))
				m_ClaimPIPNegotiations = value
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

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' Only True travels on the wire; False is the default and is omitted.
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

	<MessageContract(WrapperName:="SaveClaimPIPNegotiation.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="SaveClaimPIPNegotiation.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
