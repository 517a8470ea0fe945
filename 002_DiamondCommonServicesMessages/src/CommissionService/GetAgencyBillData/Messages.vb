' Wraps the GetAgencyBillData request and response payloads in message contracts named for the
' operation. Neither class adds members.
Imports System.ServiceModel

Namespace CommissionService.GetAgencyBillData
    <MessageContract(WrapperName:="GetAgencyBillData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)

#Region " Constructors "

#End Region

    End Class

    <MessageContract(WrapperName:="GetAgencyBillData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

#Region " Constructors "

#End Region

    End Class
End Namespace
