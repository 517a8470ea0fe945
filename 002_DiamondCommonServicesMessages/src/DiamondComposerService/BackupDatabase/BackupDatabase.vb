' Defines the message pair for a database backup: neither payload adds fields to its base class,
' and Request and Response only bind them to the BackupDatabase wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace DiamondComposerService.BackupDatabase

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="BackupDatabase.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="BackupDatabase.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class
End Namespace
