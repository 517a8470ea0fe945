Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ACD.AutoLink.ProcessACDAppraiserData

    ''' <summary>
    ''' The appraiser data that the auto-claims vendor sends back for an assignment.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    ''' <summary>
    ''' Adds no members, so the reply carries only what ResponseDataBase defines.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    ''' <summary>
    ''' WrapperName names the element that wraps the message body, so this text is part of the wire
    ''' contract; the payload is the RequestData above.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessACDAppraiserData.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' The reply's wrapper element, named to pair with the request's.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessACDAppraiserData.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
