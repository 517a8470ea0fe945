' Contracts for validating one ClaimControlAirportAppraisal, following the aircraft appraisal
' messages. RequestData holds the appraisal and a SaveAttempt value inside Request. ResponseData
' holds a success flag inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.ValidateClaimControlAirportAppraisal

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Public Property SaveAttempt As SaveAttempt

        <DataMember(Name:="ClaimControlAirportAppraisal", EmitDefaultValue:=False)> _
        Public Property ClaimControlAirportAppraisal As ClaimControlAirportAppraisal

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False result is never written, so the caller cannot tell a failed check from a reply
        ''' that never set the flag; both read as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAirportAppraisal.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAirportAppraisal.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
