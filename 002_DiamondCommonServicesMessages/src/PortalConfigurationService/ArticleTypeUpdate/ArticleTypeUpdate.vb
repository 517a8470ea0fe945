' Declares the update messages for an article type, reusing the generic update request body and
' adding NewItemId to the response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticleTypeUpdate
	<DataContract()> _
	Public Class RequestData
		Inherits UpdateRequestDataBase(Of Objects.Portal.Articles.ArticleType)
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits UpdateResponseDataBase

		''' <summary>
		''' EmitDefaultValue False drops a 0 here, and a missing element deserializes to 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property NewItemId As Integer
	End Class

	<MessageContract(WrapperName:="ArticleTypeUpdate.Request")> _
	Public Class Request
		Inherits UpdateRequestBase(Of Objects.Portal.Articles.ArticleType, RequestData)

	End Class

	<MessageContract(WrapperName:="ArticleTypeUpdate.Response")> _
	Public Class Response
		Inherits UpdateResponseBase(Of ResponseData)

	End Class
End Namespace
