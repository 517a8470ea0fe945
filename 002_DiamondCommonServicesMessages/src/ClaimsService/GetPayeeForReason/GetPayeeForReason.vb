' Defines the request and data shapes for a call that takes a claim payee reason id and returns a
' Boolean ClaimPayee value.
Imports Diamond.Common.Services
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace ClaimsService.GetPayeeForReason
    <MessageContract(WrapperName:="GetPayeeForReason.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        ''' <summary>
        ''' The wire name keeps its capital L, so peers must send "CLaimPayeeReasonId" to set this
        ''' property.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="CLaimPayeeReasonId")>
        Public Property ClaimPayeeReasonId As Int64
    End Class
    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        <DataMember(EmitDefaultValue:=False)>
        Public Property ClaimPayee As Boolean
    End Class
End Namespace
