' Message contract for a call keyed by claim control id, claimant number and claim feature number,
' whose reply is one integer, DeductAmt. The data classes carry the serialized fields, and Request
' and Response attach them to the generic base messages under wrapper names specific to this
' operation.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetDeductAmtForClaimFeature
	<DataContract()> Public Class RequestData
		Inherits RequestDataBase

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
		''' <summary>
		''' The amount is held as a whole Integer, so it carries no fraction. A zero amount is
		''' omitted from the message and arrives as zero, just like an amount that was never set.
		''' </summary>
		<DataMember(Name:="DeductAmt", EmitDefaultValue:=False)> Private m_DeductAmt As Integer

		Public Property DeductAmt As Integer
			Get
				Return m_DeductAmt
			End Get
			Set(ByVal Value As Integer)
				m_DeductAmt = Value
			End Set
		End Property
	End Class
	<MessageContract(WrapperName:="GetDeductAmtForClaimFeature.Request")> Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class
	<MessageContract(WrapperName:="GetDeductAmtForClaimFeature.Response")> Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class
End Namespace
