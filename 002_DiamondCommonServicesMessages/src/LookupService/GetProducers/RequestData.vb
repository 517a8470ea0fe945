' Declares the GetProducers request, which carries no members of its own.
Imports System.Runtime.Serialization

Namespace LookupService.GetProducers
#Region " RequestData "
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase
	End Class
#End Region
End Namespace
