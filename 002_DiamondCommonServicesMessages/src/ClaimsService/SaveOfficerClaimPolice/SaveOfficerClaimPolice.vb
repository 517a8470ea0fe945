' Defines the WCF messages for saving a police officer. The request carries a PoliceOfficer
' object. The response returns an Int64 officer id, a success flag sent as "Successful", and a
' DiamondValidation object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports System.ServiceModel

Namespace ClaimsService.SaveOfficerClaimPolice
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' New requests start with an empty officer to fill in. Deserialization skips this
        ''' initializer, so an omitted officer arrives as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimPoliceOfficer As New Common.Objects.Claims.PoliceFire.PoliceOfficer

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Typed Int64, unlike the Integer id in the department save response; 0 is omitted and
        ''' reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimPoliceOfficerId As Int64

        ''' <summary>
        ''' Sent under "Successful"; False is omitted and reads back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Successful")>
        Public Property Success As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property DiamondValidation As Common.Objects.DiamondValidation
    End Class

    <MessageContract(WrapperName:="SaveOfficerClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveOfficerClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
