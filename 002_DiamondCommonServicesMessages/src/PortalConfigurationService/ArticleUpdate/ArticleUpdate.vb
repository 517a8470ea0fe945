' Declares the update messages for an article, with the Article item in the generic update request
' body and NewItemId in the response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticleUpdate
	<DataContract()> _
	Public Class RequestData
		Inherits UpdateRequestDataBase(Of Objects.Portal.Articles.Article)
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits UpdateResponseDataBase

		''' <summary>
		''' A 0 id is not written, and the receiver reads the absent member as 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property NewItemId As Integer
	End Class

	<MessageContract(WrapperName:="ArticleUpdate.Request")> _
	Public Class Request
		Inherits UpdateRequestBase(Of Objects.Portal.Articles.Article, RequestData)

	End Class

	<MessageContract(WrapperName:="ArticleUpdate.Response")> _
	Public Class Response
		Inherits UpdateResponseBase(Of ResponseData)

	End Class
End Namespace
