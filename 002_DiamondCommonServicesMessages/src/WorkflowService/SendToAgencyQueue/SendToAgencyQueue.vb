' Declares the SendToAgencyQueue request and response message contracts, binding RequestData and
' ResponseData to the generic base classes under wrappers named after the operation.
Imports System.ServiceModel
Imports Diamond.Common.Enums.Workflow

Namespace WorkflowService.SendToAgencyQueue

    <MessageContract(WrapperName:="SendToAgencyQueue.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SendToAgencyQueue.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
