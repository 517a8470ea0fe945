' Response contracts for sending a system email. ResponseData reports only a Success flag, and
' Response wraps it under the SendMessage.Response wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.SendMessage


	<DataContract()>
	Public Class ResponseData
		Inherits ResponseDataBase

		''' <summary>
		''' False is not written, so a failed send and a missing flag both read as False.
		''' </summary>
		<DataMember(Name:="Success", EmitDefaultValue:=False)>
		Private m_Success As Boolean


		Public Property Success As Boolean
			Get
				Return Me.m_Success
			End Get
			Set(value As Boolean)
				Me.m_Success = value
			End Set
		End Property

		''' <summary>
		''' ResponseData and Response both declare the three serialization hooks with empty bodies,
		''' so nothing is adjusted before or after serialization.
		''' </summary>
		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub
	End Class


	<MessageContract(WrapperName:="SendMessage.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		<OnSerializing()>
		Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
		End Sub
		<OnSerialized()>
		Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
		End Sub
		<OnDeserialized()>
		Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
		End Sub

	End Class

End Namespace
