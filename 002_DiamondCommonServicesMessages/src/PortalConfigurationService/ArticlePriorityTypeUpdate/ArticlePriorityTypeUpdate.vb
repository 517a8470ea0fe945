' Declares the update messages for an article priority type; the request body takes its item from
' the generic update base, and the response adds NewItemId.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticlePriorityTypeUpdate
	<DataContract()> _
	Public Class RequestData
		Inherits UpdateRequestDataBase(Of Objects.Portal.Articles.ArticlePriorityType)

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits UpdateResponseDataBase

		''' <summary>
		''' Left out of the message when 0, so a response without this element reads NewItemId as 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property NewItemId As Integer

	End Class

	<MessageContract(WrapperName:="ArticlePriorityTypeUpdate.Request")> _
	Public Class Request
		Inherits UpdateRequestBase(Of Objects.Portal.Articles.ArticlePriorityType, RequestData)

	End Class

	<MessageContract(WrapperName:="ArticlePriorityTypeUpdate.Response")> _
	Public Class Response
		Inherits UpdateResponseBase(Of ResponseData)

	End Class
End Namespace
