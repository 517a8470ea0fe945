' Contracts for a call that sends one integer id and gets back a single Boolean result. The
' serializer reads and writes the private fields directly under their Name values, and the public
' properties only wrap those fields.
Imports System.ServiceModel
Imports System.Runtime.Serialization

Namespace TransactionService.RecalculateWrittenPremium

	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		''' <summary>
		''' An id of 0 is omitted from the message and reads back as 0 on the receiving side.
		''' </summary>
		<DataMember(Name:="PolicyId", EmitDefaultValue:=False)>
		Private m_PolicyId As Integer

		Public Property PolicyId As Integer
			Get
				Return m_PolicyId
			End Get
			Set(value As Integer)
				m_PolicyId = value
			End Set
		End Property
	End Class

	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is never written because of EmitDefaultValue False, but a missing element
		''' deserializes to False, so both outcomes still round-trip.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean

		Public Property Success As Boolean
			Get
				Return m_Success
			End Get
			Set(value As Boolean)
				m_Success = value
			End Set
		End Property
	End Class

	<MessageContract(WrapperName:="RecalculateWrittenPremium.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)
	End Class

	<MessageContract(WrapperName:="RecalculateWrittenPremium.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
