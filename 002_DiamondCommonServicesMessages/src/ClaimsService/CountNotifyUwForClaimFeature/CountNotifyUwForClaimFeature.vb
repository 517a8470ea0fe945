' Defines the WCF message contract for a call that takes a claim control id, a claimant number and
' a claim feature number, and answers with one integer, Number. RequestData and ResponseData hold
' the serialized fields. Request and Response bind them to the generic RequestBase and
' ResponseBase, and their WrapperName values name the wrapper element of each message body.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.CountNotifyUwForClaimFeature
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' With EmitDefaultValue False, a zero id is left out of the message and read back as zero.
		''' The service therefore cannot tell a zero from a value that was never given, and the same
		''' holds for the two fields below.
		''' </summary>
		<DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)> Private m_ClaimControlId As Integer
		<DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)> Private m_ClaimantNum As Integer
		<DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)> Private m_ClaimFeatureNum As Integer

		Public Property ClaimControlId As Integer
			Get
				Return m_ClaimControlId
			End Get
			Set(Value As Integer)
				m_ClaimControlId = Value
			End Set
		End Property

		Public Property ClaimantNum As Integer
			Get
				Return m_ClaimantNum
			End Get
			Set(Value As Integer)
				m_ClaimantNum = Value
			End Set
		End Property

		Public Property ClaimFeatureNum As Integer
			Get
				Return m_ClaimFeatureNum
			End Get
			Set(Value As Integer)
				m_ClaimFeatureNum = Value
			End Set
		End Property
	End Class
	<DataContract()> Public Class ResponseData
		Inherits ResponseDataBase
		<DataMember(Name:="Number", EmitDefaultValue:=False)> Private m_Number As Integer

		Public Property Number As Integer
			Get
				Return m_Number
			End Get
			Set(ByVal Value As Integer)
				m_Number = Value
			End Set
		End Property
	End Class
	''' <summary>
	''' The wrapper name is part of the wire format, so renaming it changes what existing clients
	''' must send.
	''' </summary>
	<MessageContract(WrapperName:="CountNotifyUwForClaimFeature.Request")> Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="CountNotifyUwForClaimFeature.Response")> Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
