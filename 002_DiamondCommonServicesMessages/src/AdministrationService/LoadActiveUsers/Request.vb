' Defines the request for loading active users. RequestData adds no members, so the message
' carries only what RequestDataBase declares.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadActiveUsers
    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase


    End Class

    <MessageContract(WrapperName:="LoadActiveUsers.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class
End Namespace
