' WCF message contract that sends LoadPayTypes request data under the wrapper name
' LoadPayTypes.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadPayTypes
<MessageContract(WrapperName:="LoadPayTypes.Request")> 
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class
End Namespace
