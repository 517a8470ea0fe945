' Declares the message contracts for getting a claim's note levels; each wraps the namespace's
' RequestData or ResponseData type under its own wrapper element name.
Imports System.ServiceModel

Namespace NotesService.GetNoteLevelsForClaim

    <MessageContract(WrapperName:="GetNoteLevelsForClaim.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetNoteLevelsForClaim.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
