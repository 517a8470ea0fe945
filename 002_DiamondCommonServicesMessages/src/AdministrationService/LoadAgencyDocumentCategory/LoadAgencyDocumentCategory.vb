' Defines request and response messages for loading agency document categories; neither data class
' adds members, so both carry only what RequestDataBase and ResponseDataBase define.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyDocumentCategory

	<DataContract()>
	Public Class RequestData

		Inherits RequestDataBase
	End Class

	<DataContract()>
	Public Class ResponseData

		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="LoadAgencyDocumentCategory.Request")>
	Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAgencyDocumentCategory.Response")>
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
