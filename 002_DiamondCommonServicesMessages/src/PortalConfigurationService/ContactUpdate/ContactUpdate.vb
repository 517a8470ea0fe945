' Declares the contact update messages: the request carries a Contact through the generic update
' body, and the response adds no members of its own, so unlike the other portal updates here it
' returns no NewItemId.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ContactUpdate
	<DataContract()> _
	Public Class RequestData
		Inherits UpdateRequestDataBase(Of Objects.Portal.Contacts.Contact)
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits UpdateResponseDataBase
	End Class

	<MessageContract(WrapperName:="ContactUpdate.Request")> _
	Public Class Request
		Inherits UpdateRequestBase(Of Objects.Portal.Contacts.Contact, RequestData)

	End Class

	<MessageContract(WrapperName:="ContactUpdate.Response")> _
	Public Class Response
		Inherits UpdateResponseBase(Of ResponseData)

	End Class
End Namespace
