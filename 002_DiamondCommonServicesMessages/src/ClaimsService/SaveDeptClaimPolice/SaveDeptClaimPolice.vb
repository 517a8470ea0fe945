' Defines the WCF messages for saving a police department. The request carries a PoliceDepartment
' object, and the response returns an integer department id, a success flag and a
' DiamondValidation object.
Imports System.Runtime.Serialization
Imports Diamond.Common.Services
Imports System.ServiceModel

Namespace ClaimsService.SaveDeptClaimPolice

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The auto-property initializer gives new requests an empty department to fill in.
        ''' Deserialization skips it, so an omitted department arrives as Nothing.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimPoliceDept As New Common.Objects.Claims.PoliceFire.PoliceDepartment

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Declared as Integer; an id of 0 is left out of the message and reads back as 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimPoliceDeptId As Integer

        ''' <summary>
        ''' Written as "Successful", so peers see that element name rather than Success.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Successful")>
        Public Property Success As Boolean

        <DataMember(EmitDefaultValue:=False)>
        Public Property DiamondValidation As Common.Objects.DiamondValidation
    End Class

    <MessageContract(WrapperName:="SaveDeptClaimPolice.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveDeptClaimPolice.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class
End Namespace
