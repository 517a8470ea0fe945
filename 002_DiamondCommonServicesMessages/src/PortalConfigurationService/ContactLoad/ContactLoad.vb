' Declares the contact load messages, with optional contact and department id filters, an
' inactive-item switch and a response typed to Contact.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ContactLoad
	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase

		''' <summary>
		''' Nullable ids: an unset filter is left out and arrives as Nothing, while 0 is written.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property ContactId As Integer?

		<DataMember(EmitDefaultValue:=False)> _
		Public Property DepartmentId As Integer?

		''' <summary>
		''' New instances start as True, but an instance built by the serializer reads False when
		''' the member is absent, which is how False is sent.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property ExcludeInactiveItems As Boolean = True

	End Class

	<DataContract()> _
	<KnownType(GetType(Objects.Portal.Contacts.Contact))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of Objects.Portal.Contacts.Contact)

	End Class

	<MessageContract(WrapperName:="ContactLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ContactLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of Objects.Portal.Contacts.Contact, ResponseData)

	End Class
End Namespace
