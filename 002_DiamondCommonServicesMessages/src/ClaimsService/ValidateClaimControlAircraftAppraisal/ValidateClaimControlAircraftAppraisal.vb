' Contracts for validating one ClaimControlAircraftAppraisal. RequestData pairs the appraisal with
' a SaveAttempt value inside Request. ResponseData returns a success flag inside Response, under
' the wrapper names below.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.ValidateClaimControlAircraftAppraisal

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Public Property SaveAttempt As SaveAttempt

        <DataMember(Name:="ClaimControlAircraftAppraisal", EmitDefaultValue:=False)> _
        Public Property ClaimControlAircraftAppraisal As ClaimControlAircraftAppraisal

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is never emitted, so a failed validation and a missing flag look the same on the
        ''' wire, and both read as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAircraftAppraisal.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAircraftAppraisal.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
