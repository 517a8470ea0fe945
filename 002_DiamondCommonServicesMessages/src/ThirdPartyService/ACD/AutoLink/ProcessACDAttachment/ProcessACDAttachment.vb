Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ThirdPartyService.ACD.AutoLink.ProcessACDAttachment

    ''' <summary>
    ''' An attachment that the auto-claims vendor sends back for an assignment.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
    End Class

    ''' <summary>
    ''' Declares nothing of its own; every field of the reply comes from ResponseDataBase.
    ''' </summary>
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    ''' <summary>
    ''' The WrapperName string becomes the body's wrapper element name, so changing it changes what
    ''' callers send; RequestBase is bound to this namespace's RequestData.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessACDAttachment.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Reply wrapper, named after the same operation as the request.
    ''' </summary>
    <MessageContract(WrapperName:="ProcessACDAttachment.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
