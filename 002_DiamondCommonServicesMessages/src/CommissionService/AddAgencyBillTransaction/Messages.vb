' Wraps the AddAgencyBillTransaction request and response payloads in message contracts named for
' the operation. Neither class adds anything beyond its generic base.
Imports System.ServiceModel

Namespace CommissionService.AddAgencyBillTransaction
    <MessageContract(WrapperName:="AddAgencyBillTransaction.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructors "

#End Region

    End Class

    <MessageContract(WrapperName:="AddAgencyBillTransaction.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructors "

#End Region

    End Class
End Namespace
