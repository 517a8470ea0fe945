' Contracts for validating one loss notice LnAirport. RequestData carries just the airport inside
' Request, and ResponseData returns a success flag inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.ValidateLossNoticeAirport

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="LnAirport", EmitDefaultValue:=False)>
        Public Property LnAirport As LnAirport

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is left out of the message and reads as False on the receiving side, the
        ''' same as when no flag is sent at all.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="ValidateLossNoticeAirport.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateLossNoticeAirport.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
