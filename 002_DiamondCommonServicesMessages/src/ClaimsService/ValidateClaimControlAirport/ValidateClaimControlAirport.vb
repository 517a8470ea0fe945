' Contracts for validating one ClaimControlAirport. RequestData carries only the airport, without
' the SaveAttempt or shell-policy inputs of the aircraft request, and ResponseData returns a
' success flag. Request and Response wrap them.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.ValidateClaimControlAirport

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' If this is left Nothing, the airport is omitted and the service receives Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimControlAirport", EmitDefaultValue:=False)> _
        Public Property ClaimControlAirport As ClaimControlAirport

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAirport.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAirport.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
