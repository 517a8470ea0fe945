' WCF message contract that returns LoadTransactionTypes response data under the wrapper name
' LoadTransactionTypes.Response.
Imports System.ServiceModel

Namespace ClaimsService.LoadTransactionTypes
<MessageContract(WrapperName:="LoadTransactionTypes.Response")> 
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
