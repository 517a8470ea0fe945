' Contracts for saving explanation-of-benefits records together with a deductible change amount.
' The reply returns a success flag and a collection of ExplanationOfBenefits. Request and Response
' wrap these payloads through generic base classes.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims.Feature
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.SaveExplanationOfBenefits
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="ExplanationOfBenefits", EmitDefaultValue:=False)>
		Private m_ExplanationOfBenefits As InsCollection(Of ExplanationOfBenefits)
		''' <summary>
		''' A Decimal of 0 is the default and is not sent, so a zero change and an unset amount look
		''' the same on arrival.
		''' </summary>
		<DataMember(Name:="DeductibleChangeAmt", EmitDefaultValue:=False)>
		Private m_DeductibleChangeAmt As Decimal

		Public Sub New()

		End Sub

		Public Property ExplanationOfBenefits() As InsCollection(Of ExplanationOfBenefits)
			Get
				Return m_ExplanationOfBenefits
			End Get
			Set(ByVal value As InsCollection(Of ExplanationOfBenefits))
				m_ExplanationOfBenefits = value
			End Set
		End Property

		Public Property DeductibleChangeAmt() As Decimal
			Get
				Return m_DeductibleChangeAmt
			End Get
			Set(value As Decimal)
				m_DeductibleChangeAmt = value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Successful", EmitDefaultValue:=False)>
		Private m_Successful As Boolean

		''' <summary>
		''' The response carries its own ExplanationOfBenefits collection, separate from the one in
		''' the request.
		''' </summary>
		<DataMember(Name:="ExplanationOfBenefits", EmitDefaultValue:=False)>
		Private m_ExplanationOfBenefits As InsCollection(Of ExplanationOfBenefits)

		Public Sub New()

		End Sub

		Public Property Successful() As Boolean
			Get
				Return m_Successful
			End Get
			Set(ByVal value As Boolean)
				m_Successful = value
			End Set
		End Property

		Public Property ExplanationOfBenefits() As InsCollection(Of ExplanationOfBenefits)
			Get
				Return m_ExplanationOfBenefits
			End Get
			Set(ByVal value As InsCollection(Of ExplanationOfBenefits))
				m_ExplanationOfBenefits = value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="SaveExplanationOfBenefits.Request")> _
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' The wrapper name here is SaveExplanationOfBenefits.Request, identical to the request
	''' wrapper's name, and clients must match this exact name.
	''' </summary>
	<MessageContract(WrapperName:="SaveExplanationOfBenefits.Request")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
