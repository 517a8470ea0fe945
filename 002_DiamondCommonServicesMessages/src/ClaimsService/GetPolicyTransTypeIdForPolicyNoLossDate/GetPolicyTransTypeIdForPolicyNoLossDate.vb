' Defines the message pair that asks for the transaction type of the policy matching a policy
' number and loss date. RequestData travels in Request and normalizes its policy number around
' serialization. ResponseData returns the TransType inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums

Namespace ClaimsService.GetPolicyTransTypeIdForPolicyNoLossDate

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyNumber As String
		<DataMember(Name:="LossDate", EmitDefaultValue:=False)> Private m_LossDate As DateTime

		Public Property PolicyNumber() As String
			Get
				Return m_PolicyNumber
			End Get
			Set(Value As String)
				m_PolicyNumber = Value
			End Set
		End Property

		Public Property LossDate() As DateTime
			Get
				Return m_LossDate
			End Get
			Set(Value As DateTime)
				m_LossDate = Value
			End Set
		End Property

		''' <summary>
		''' A blank or whitespace policy number becomes Nothing just before writing, so the member
		''' is omitted instead of being sent as blank text.
		''' </summary>
		<OnSerializing()> Friend Sub OnSerializingMethod(context As StreamingContext)
			If String.IsNullOrWhiteSpace(m_PolicyNumber) Then m_PolicyNumber = Nothing
		End Sub

		''' <summary>
		''' Puts String.Empty back afterwards, so the sender's object keeps a non-null value,
		''' although whitespace input is not restored.
		''' </summary>
		<OnSerialized()> Friend Sub OnSerializedMethod(context As StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
		End Sub

		''' <summary>
		''' An omitted policy number arrives as Nothing and is turned into String.Empty here.
		''' </summary>
		<OnDeserialized> Friend Sub OnDeserializedMethod(context As StreamingContext)
			If m_PolicyNumber Is Nothing Then m_PolicyNumber = String.Empty
		End Sub

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="PolicyTransType", EmitDefaultValue:=False)> Private m_PolicyTransType As TransType

		Public Property PolicyTransType() As TransType
			Get
				Return m_PolicyTransType
			End Get
			Set(Value As TransType)
				m_PolicyTransType = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="GetPolicyTransTypeIdForPolicyNoLossDate.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="GetPolicyTransTypeIdForPolicyNoLossDate.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
