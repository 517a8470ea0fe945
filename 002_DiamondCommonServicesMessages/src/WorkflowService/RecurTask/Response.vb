' Defines the RecurTask response: ResponseData adds no members to ResponseDataBase and is wrapped
' as RecurTask.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace WorkflowService.RecurTask
	<DataContract()> _
	Public Class ResponseData
        Inherits ResponseDataBase

    End Class


	<MessageContract(WrapperName:="RecurTask.Response")> _
	Public Class Response
		Inherits ResponseBase(Of ResponseData)

		Public Sub New()
			MyBase.New()
		End Sub

	End Class

End Namespace
