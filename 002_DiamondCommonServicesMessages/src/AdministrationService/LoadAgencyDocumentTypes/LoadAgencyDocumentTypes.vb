' Declares the message pair for loading agency document types, with data classes that add no
' members; all payload comes from RequestDataBase and ResponseDataBase, wrapped under the
' LoadAgencyDocumentTypes wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAgencyDocumentTypes

	<DataContract()>
	Public Class RequestData

		Inherits RequestDataBase
	End Class

	<DataContract()>
	Public Class ResponseData

		Inherits ResponseDataBase

	End Class

	<MessageContract(WrapperName:="LoadAgencyDocumentTypes.Request")>
	Public Class Request

		Inherits RequestBase(Of RequestData)

	End Class

	<MessageContract(WrapperName:="LoadAgencyDocumentTypes.Response")>
	Public Class Response

		Inherits ResponseBase(Of ResponseData)

	End Class

End Namespace
