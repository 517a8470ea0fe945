' Defines the reply to AssignClaimsToCatastrophes, which adds no members of its own to what
' ResponseDataBase and ResponseBase carry.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Claims

Namespace ClaimsService.AssignClaimsToCatastrophes
    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase
    End Class

    <MessageContract(WrapperName:="AssignClaimsToCatastrophes.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class


End Namespace
