' Message contract that wraps the SendMessage request data for WCF. Its three serialization hooks
' have empty bodies and leave the message unchanged.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace SystemEmailService.SendMessage

	<MessageContract(WrapperName:="SendMessage.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)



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
