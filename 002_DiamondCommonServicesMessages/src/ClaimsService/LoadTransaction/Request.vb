' WCF message contract that sends LoadTransaction request data under the wrapper name
' LoadTransaction.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadTransaction
<MessageContract(WrapperName:="LoadTransaction.Request")> 
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class
End Namespace
