' Wraps the AddAgencyBillTransactionByPolicyIdImageNum request and response payloads in message
' contracts whose wrapper names match the operation. Neither class adds members.
Imports System.ServiceModel

Namespace CommissionService.AddAgencyBillTransactionByPolicyIdImageNum
    <MessageContract(WrapperName:="AddAgencyBillTransactionByPolicyIdImageNum.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructors "

#End Region

    End Class

    <MessageContract(WrapperName:="AddAgencyBillTransactionByPolicyIdImageNum.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructors "

#End Region

    End Class
End Namespace
