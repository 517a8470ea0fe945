' Request body for LoadAppraiserList; it adds no members to RequestDataBase.
Imports System.Runtime.Serialization

Namespace ClaimsService.LoadAppraiserList
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase

	End Class
End Namespace
