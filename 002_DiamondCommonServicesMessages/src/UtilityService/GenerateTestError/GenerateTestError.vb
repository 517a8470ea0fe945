' Declares the message types for a test-error operation whose request and response data carry no
' members of their own; Request and Response wrap the empty data classes through the generic bases
' and set the wrapper element names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace UtilityService.GenerateTestError

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="GenerateTestError.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="GenerateTestError.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
