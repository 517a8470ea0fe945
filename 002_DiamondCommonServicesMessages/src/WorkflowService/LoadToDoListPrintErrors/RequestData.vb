Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.LoadToDoListPrintErrors
	''' <summary>
	''' The purpose of this class is to serve as a container for the parameters that determine which records will be returned and the order in which
	''' they will be returned.
	''' </summary>
	<DataContract()> _
	Public Class RequestData
		Inherits ToDoListRequestDataBase

		Public Sub New()
			MyBase.new()
		End Sub

	End Class
End Namespace
