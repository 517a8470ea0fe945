' Contracts for validating one ClaimControlAircraft. RequestData carries the aircraft, a
' SaveAttempt value and a shell-policy flag inside Request. ResponseData returns a success flag
' inside Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.ValidateClaimControlAircraft

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When this holds its type's default value it is not written, and the service reads that
        ''' same default.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Public Property SaveAttempt As SaveAttempt

        ''' <summary>
        ''' False is not sent, and the service reads the missing flag as False.
        ''' </summary>
        <DataMember(Name:="IsShellPolicy", EmitDefaultValue:=False)> _
        Public Property IsShellPolicy As Boolean

        <DataMember(Name:="ClaimControlAircraft", EmitDefaultValue:=False)> _
        Public Property ClaimControlAircraft As ClaimControlAircraft

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAircraft.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateClaimControlAircraft.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
