' Request body with no members beyond those of its base class.
Imports System.Runtime.Serialization
Imports Diamond.Common.Utility

Namespace ClaimsService.LoadPolicySystemCombo
	<DataContract()> _
	Public Class RequestData
		Inherits RequestDataBase
	End Class
End Namespace
