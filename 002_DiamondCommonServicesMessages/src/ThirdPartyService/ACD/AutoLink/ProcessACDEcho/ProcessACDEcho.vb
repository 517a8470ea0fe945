Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ACD.AutoLink.ProcessACDEcho

    ''' <summary>
    ''' The auto-claims vendor's echo of a sent assignment, handed to the service to process.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    <MessageContract(WrapperName:="ProcessACDEcho.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ProcessACDEcho.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
