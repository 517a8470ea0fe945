' Declares the contact department load messages, filtered by route, agency, an optional department
' id and an inactive-item switch, with a response typed to ContactDepartment.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Services
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy

Namespace PortalConfigurationService.ContactDepartmentLoad
	<DataContract()> _
	Public Class RequestData
		Inherits LoadRequestDataBase

		''' <summary>
		''' These plain Integers are left out when 0, so a 0 route or agency arrives the same as an
		''' unset one, unlike the nullable DepartmentId, which keeps 0.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property RouteId As Integer

		<DataMember(EmitDefaultValue:=False)> _
		Public Property AgencyId As Integer

		<DataMember(EmitDefaultValue:=False)> _
		Public Property DepartmentId As Integer?

		''' <summary>
		''' Serializer-created instances skip the True initializer, so an omitted switch reads
		''' False, which matches False being the value left out when sending.
		''' </summary>
		<DataMember(EmitDefaultValue:=False)> _
		Public Property ExcludeInactiveItems As Boolean = True

	End Class

	<DataContract()> _
	<KnownType(GetType(Objects.Portal.Contacts.ContactDepartment))> _
	Public Class ResponseData
		Inherits LoadResponseDataBase(Of Objects.Portal.Contacts.ContactDepartment)

	End Class

	<MessageContract(WrapperName:="ContactDepartmentLoad.Request")> _
	Public Class Request
		Inherits LoadRequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="ContactDepartmentLoad.Response")> _
	Public Class Response
		Inherits LoadResponseBase(Of Objects.Portal.Contacts.ContactDepartment, ResponseData)

	End Class
End Namespace
