' WCF message contract that sends LoadTransactionPayeeList request data under the wrapper name
' LoadTransactionPayeeList.Request.
Imports System.ServiceModel

Namespace ClaimsService.LoadTransactionPayeeList
<MessageContract(WrapperName:="LoadTransactionPayeeList.Request")> 
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class
End Namespace
