' Contracts for validating one LnAirportAppraisal from a loss notice. RequestData pairs the
' appraisal with a SaveAttempt value inside Request. ResponseData returns a success flag inside
' Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims.LossNotice

Namespace ClaimsService.ValidateLossNoticeAirportAppraisal

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' When this holds its type's default value it is skipped, and the service reads that same
        ''' default back.
        ''' </summary>
        <DataMember(Name:="SaveAttempt", EmitDefaultValue:=False)> _
        Public Property SaveAttempt As SaveAttempt

        <DataMember(Name:="LnAirportAppraisal", EmitDefaultValue:=False)> _
        Public Property LnAirportAppraisal As LnAirportAppraisal

    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="ValidateLossNoticeAirportAppraisal.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ValidateLossNoticeAirportAppraisal.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
