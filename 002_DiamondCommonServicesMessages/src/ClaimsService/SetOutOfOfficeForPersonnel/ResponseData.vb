' Data contract for the SetOutOfOfficeForPersonnel reply that adds no members to ResponseDataBase.
Imports System.Runtime.Serialization

Namespace ClaimsService.SetOutOfOfficeForPersonnel
	<DataContract()> _
	Public Class ResponseData
		Inherits ResponseDataBase

	End Class
End Namespace
