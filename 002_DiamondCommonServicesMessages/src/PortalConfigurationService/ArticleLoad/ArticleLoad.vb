' Declares the article load messages, filtered by an article type id and an inactive-item switch,
' with a response typed to Article.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticleLoad
	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase

		<DataMember(EmitDefaultValue:=False)> _
		Public Property ArticleTypeId As Integer

		''' <summary>
		''' The True initializer runs only for instances made with New; the serializer skips
		''' initializers, so an omitted member, which is how False is sent, reads back as False.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property ExcludeInactiveItems As Boolean = True

	End Class

	<DataContract()> _
	<KnownType(GetType(Objects.Portal.Articles.Article))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of Objects.Portal.Articles.Article)

	End Class

	<MessageContract(WrapperName:="ArticleLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ArticleLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of Objects.Portal.Articles.Article, ResponseData)

	End Class
End Namespace
