' WCF message contract that returns LoadPayTypes response data under the wrapper name
' LoadPayTypes.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadPayTypes
<MessageContract(WrapperName:="LoadPayTypes.Response")> 
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
