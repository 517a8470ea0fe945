Option Strict On
Option Explicit On


Namespace Objects.Workflow
	Partial Public Class WorkflowQueue
	End Class
End Namespace
