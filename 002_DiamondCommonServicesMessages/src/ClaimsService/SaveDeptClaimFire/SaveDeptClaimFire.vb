' Defines the WCF response data for saving a fire department: an Int64 fire department id, a
' success flag and a DiamondValidation object, wrapped with the request under named message
' elements.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports System.ServiceModel

Namespace ClaimsService.SaveDeptClaimFire

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' An id of 0 is left out of the message and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimFireDeptId As Int64

        ''' <summary>
        ''' Travels as "Successful"; False is omitted and reads back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Successful")>
        Public Property Success As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property DiamondValidation As Common.Objects.DiamondValidation
    End Class

    <MessageContract(WrapperName:="SaveDeptClaimFire.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveDeptClaimFire.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
