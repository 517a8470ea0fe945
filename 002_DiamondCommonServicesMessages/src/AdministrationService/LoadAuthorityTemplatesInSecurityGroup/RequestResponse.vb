' Declares only the two message contracts for this operation. Each wraps the namespace's
' RequestData or ResponseData in a body element named by WrapperName, so changing those names
' changes the wire format.
Option Strict On
Option Explicit On

Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAuthorityTemplatesInSecurityGroup

    <MessageContract(WrapperName:="LoadAuthorityTemplatesInSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="LoadAuthorityTemplatesInSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
