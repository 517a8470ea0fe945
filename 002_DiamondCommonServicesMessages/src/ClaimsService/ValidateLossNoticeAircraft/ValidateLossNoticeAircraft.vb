' Contracts for validating one loss notice LnAircraft. RequestData carries the aircraft and a
' shell-policy flag inside Request. ResponseData returns a success flag inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.ValidateLossNoticeAircraft

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="LnAircraft", EmitDefaultValue:=False)>
        Public Property LnAircraft As LnAircraft

        ''' <summary>
        ''' Unlike the claim control aircraft request, this one sends no SaveAttempt, only the
        ''' aircraft and this flag, and the flag is omitted when False.
        ''' </summary>
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)>
        Public Property IsShellPolicy As Boolean

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="ValidateLossNoticeAircraft.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateLossNoticeAircraft.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
