' WCF message contract that returns OpenClaimRecord response data under the wrapper name
' OpenClaimRecord.Response.
Imports System.ServiceModel

Namespace ClaimsService.OpenClaimRecord
<MessageContract(WrapperName:="OpenClaimRecord.Response")> 
Public Class Response
    Inherits ResponseBase(Of ResponseData)
End Class
End Namespace
