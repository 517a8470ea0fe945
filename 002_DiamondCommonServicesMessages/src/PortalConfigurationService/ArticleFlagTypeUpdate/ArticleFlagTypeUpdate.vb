' Declares the update messages for an article flag type; the generic update request body carries
' the item, and the response adds the id of a newly created item.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ArticleFlagTypeUpdate
	<DataContract()> _
	Public Class RequestData
		Inherits UpdateRequestDataBase(Of Objects.Portal.Articles.ArticleFlagType)

	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits UpdateResponseDataBase

		''' <summary>
		''' A zero id is left out and reads back as 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property NewItemId As Integer

	End Class

	<MessageContract(WrapperName:="ArticleFlagTypeUpdate.Request")> _
	Public Class Request
		Inherits UpdateRequestBase(Of Objects.Portal.Articles.ArticleFlagType, RequestData)

	End Class

	<MessageContract(WrapperName:="ArticleFlagTypeUpdate.Response")> _
	Public Class Response
		Inherits UpdateResponseBase(Of ResponseData)

	End Class
End Namespace
