' Declares the request and response message contracts for loading the outside auditor list, each
' wrapping its data in the shared base message types under a fixed wrapper name.
Imports System.ServiceModel
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy


Namespace PolicyService.LoadOutsideAuditorList

    <MessageContract(WrapperName:="LoadOutsideAutitorList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadOutsideAutitorList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
