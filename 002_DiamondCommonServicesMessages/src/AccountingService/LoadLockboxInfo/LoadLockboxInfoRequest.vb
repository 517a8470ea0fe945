Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AccountingService.LoadLockboxInfo


	''' <summary>
	''' LoadLockboxInfo Request
	''' </summary>
	<MessageContract(WrapperName:="LoadLockboxInfo.Request")>
	Public Class Request
		Inherits RequestBase(Of RequestData)

	End Class

	''' <summary>
	''' LoadLockboxInfo Request Data
	''' </summary>
	<DataContract()>
	Public Class RequestData
		Inherits RequestDataBase

		' ***********************************************
		' * Data Contract Member Variables
		' ***********************************************

	End Class
End Namespace
