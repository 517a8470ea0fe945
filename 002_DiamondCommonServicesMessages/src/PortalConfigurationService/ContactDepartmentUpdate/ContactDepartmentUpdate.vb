' Declares the contact department update messages, which send the item through the generic update
' request body and return NewItemId.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ContactDepartmentUpdate
	<DataContract()> _
	Public Class RequestData
		Inherits UpdateRequestDataBase(Of Objects.Portal.Contacts.ContactDepartment)
	End Class

	<DataContract()> _
	Public Class ResponseData
		Inherits UpdateResponseDataBase

		''' <summary>
		''' A 0 value is not written, and an absent element deserializes as 0, the same as an
		''' explicit 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property NewItemId As Integer
	End Class

	<MessageContract(WrapperName:="ContactDepartmentUpdate.Request")> _
	Public Class Request
		Inherits UpdateRequestBase(Of Objects.Portal.Contacts.ContactDepartment, RequestData)
	End Class

	<MessageContract(WrapperName:="ContactDepartmentUpdate.Response")> _
	Public Class Response
		Inherits UpdateResponseBase(Of ResponseData)
	End Class
End Namespace
