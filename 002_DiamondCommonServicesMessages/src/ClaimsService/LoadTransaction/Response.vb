' WCF message contract that returns LoadTransaction response data under the wrapper name
' LoadTransaction.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadTransaction
<MessageContract(WrapperName:="LoadTransaction.Response")> 
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
