Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadSuspenseAccounts
''' <summary>
''' LoadSuspenseAccounts Request
''' </summary>
<MessageContract(WrapperName:="LoadSuspenseAccounts.Request")> _
Public Class Request
	Inherits RequestBase(Of RequestData)

End Class
''' <summary>
''' LoadSuspenseAccounts Request Data
''' </summary>
<DataContract()> _
Public Class RequestData
	Inherits RequestDataBase

	' ***********************************************
	' * Data Contract Member Variables
	' ***********************************************

	' ***********************************************
	' * Public Properties The Service Contract can Use
	' ***********************************************
End Class
End Namespace
