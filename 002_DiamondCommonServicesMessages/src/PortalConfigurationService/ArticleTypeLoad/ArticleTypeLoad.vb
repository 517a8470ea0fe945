' Declares the load messages for article types, with optional article type and company id filters
' and a response typed to ArticleType.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticleTypeLoad
	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase

		''' <summary>
		''' Both ids are nullable: an unset filter is left out and arrives as Nothing, while an id
		''' of 0 is written and kept.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property ArticleTypeId As Integer?

		<DataMember(EmitDefaultValue:=False)> _
		Public Property CompanyId As Integer?
	End Class

	<DataContract()> _
	<KnownType(GetType(Objects.Portal.Articles.ArticleType))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of Objects.Portal.Articles.ArticleType)
	End Class

	<MessageContract(WrapperName:="ArticleTypeLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ArticleTypeLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of Objects.Portal.Articles.ArticleType, ResponseData)

	End Class
End Namespace
