' Declares the load messages for article flag types, pairing an optional id filter with a response
' typed to ArticleFlagType.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticleFlagTypeLoad
	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase

		''' <summary>
		''' The nullable type makes Nothing the default, so an id of 0 is still sent, while an unset
		''' id is left out and arrives as Nothing.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property ArticleFlagTypeId As Integer?

	End Class

	<DataContract()> _
	<KnownType(GetType(Objects.Portal.Articles.ArticleFlagType))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of Objects.Portal.Articles.ArticleFlagType)
	End Class

	<MessageContract(WrapperName:="ArticleFlagTypeLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ArticleFlagTypeLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of Objects.Portal.Articles.ArticleFlagType, ResponseData)

	End Class
End Namespace
