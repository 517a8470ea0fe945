' Defines an empty request data contract that adds nothing to RequestDataBase.
Namespace WorkflowService.CanViewOthersWorkflow
    <System.Runtime.Serialization.DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


        Public Sub New()
            MyBase.New()
        End Sub

    End Class
End Namespace
