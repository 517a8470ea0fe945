' Provides the generic bases for portal load messages: a request payload with an optional result
' cap and a response payload holding a list of items of one InsObject type. The typed message
' bases tie each request or response class to its payload. The constraints force a response's
' payload to carry the same item type as the response itself.
Imports System.ServiceModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects

Namespace PortalService


	<MessageContract()> _
	Public MustInherit Class LoadRequestBase(Of TRequestDataBase As {LoadRequestDataBase, New})
		Inherits RequestBase(Of TRequestDataBase)
		Protected Sub New()
			MyBase.New()
		End Sub

	End Class

	<MessageContract()> _
	Public MustInherit Class LoadResponseBase(Of TItem As InsObject,
																							 TResponseDataBase As {LoadResponseDataBase(Of TItem), New})
		Inherits ResponseBase(Of TResponseDataBase)
		Protected Sub New()
			MyBase.New()
		End Sub

	End Class


	<DataContract()> _
	Public MustInherit Class LoadRequestDataBase
		Inherits RequestDataBase
		Protected Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' Nullable, so Nothing is omitted while a cap of 0 is still sent.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property MaximumResultCount As Integer?

	End Class

	<DataContract()> _
	Public MustInherit Class LoadResponseDataBase(Of TItem As InsObject)
		Inherits ResponseDataBase
		Protected Sub New()
			MyBase.New()
		End Sub

		''' <summary>
		''' A Nothing list is omitted and arrives as Nothing rather than as an empty list.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)>
		Public Property Items As List(Of TItem)

	End Class

End Namespace
