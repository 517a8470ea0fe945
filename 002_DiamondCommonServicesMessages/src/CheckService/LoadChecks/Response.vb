' Declares the LoadChecks response message, a ResponseBase specialised on this namespace's
' ResponseData payload type.
Imports System.ServiceModel

Imports Diamond.Common.Enums.Checks
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Checks

Namespace CheckService.LoadChecks

	<MessageContract(WrapperName:="LoadChecks.Response")>
	Public Class Response
		Inherits ResponseBase(Of ResponseData)
	End Class

End Namespace
