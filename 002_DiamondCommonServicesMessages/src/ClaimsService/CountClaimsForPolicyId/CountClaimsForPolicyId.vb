' Defines the message pair for counting the claims on one policy. The caller puts a policy id into
' RequestData, which travels inside the Request message, and the count comes back as Number in
' ResponseData inside the Response message.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.CountClaimsForPolicyId

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' A policy id of zero is left out of the message and reads back as zero on the receiving
		''' side.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32

		Public Property PolicyId() As Int32
			Get
				Return m_PolicyId
			End Get

			Set(Value As Int32)
				m_PolicyId = Value
			End Set
		End Property

	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		<DataMember(Name:="Number", EmitDefaultValue:=False)> Private m_Number As Int32

		Public Property Number() As Int32
			Get
				Return m_Number
			End Get

			Set(Value As Int32)
				m_Number = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="CountClaimsForPolicyId.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="CountClaimsForPolicyId.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
