' WCF message contract that sends OpenClaimRecord request data under the wrapper name
' OpenClaimRecord.Request.
Imports System.ServiceModel

Namespace ClaimsService.OpenClaimRecord
<MessageContract(WrapperName:="OpenClaimRecord.Request")> 
Public Class Request
    Inherits RequestBase(Of RequestData)
End Class
End Namespace
