' Defines the message pair that asks for the transaction type of one policy image. A policy id and
' image number travel in RequestData inside Request, and the answer comes back as a TransType
' value in ResponseData inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums

Namespace ClaimsService.GetPolicyTransTypeIdForPolicyIdNum

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' Both ids are left out of the message when they are zero, and they read back as zero.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)> Private m_PolicyId As Int32
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyImageNum As Int32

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
		''' A TransType with underlying value zero is not written and arrives as zero.
		''' </summary>
		<DataMember(Name:="PolicyImageNum", EmitDefaultValue:=False)> Private m_PolicyTransType As TransType

		Public Property PolicyTransType() As TransType
			Get
				Return m_PolicyTransType
			End Get
			Set(Value As TransType)
				m_PolicyTransType = Value
			End Set
		End Property

	End Class

	<MessageContract(WrapperName:="GetPolicyTransTypeIdForPolicyIdNum.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)


	End Class

	<MessageContract(WrapperName:="GetPolicyTransTypeIdForPolicyIdNum.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
