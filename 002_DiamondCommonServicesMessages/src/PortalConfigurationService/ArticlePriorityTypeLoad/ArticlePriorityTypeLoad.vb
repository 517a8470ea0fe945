' Declares the load messages for article priority types, with an optional id in the request and a
' response typed to ArticlePriorityType.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticlePriorityTypeLoad
	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase

		''' <summary>
		''' Nullable so that 0 and unset stay distinct: Nothing is left out, while 0 or any other
		''' value is written.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property ArticlePriorityTypeId As Integer?

	End Class

	''' <summary>
	''' KnownType lets the serializer resolve ArticlePriorityType items in the response.
	''' </summary>
	<DataContract()> _
	<KnownType(GetType(Objects.Portal.Articles.ArticlePriorityType))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of Objects.Portal.Articles.ArticlePriorityType)
	End Class

	<MessageContract(WrapperName:="ArticlePriorityTypeLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ArticlePriorityTypeLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of Objects.Portal.Articles.ArticlePriorityType, ResponseData)

	End Class
End Namespace
