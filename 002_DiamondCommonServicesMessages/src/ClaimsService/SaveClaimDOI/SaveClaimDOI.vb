' Contracts for saving one ClaimDOI. The same type goes out in RequestData and comes back in
' ResponseData, and each is wrapped by this file's message classes.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.SaveClaimDOI
    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(ClaimDOI))>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="ClaimDOI", EmitDefaultValue:=False)>
        Public Property ClaimDOI As ClaimDOI

    End Class

    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(ClaimDOI))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' If the service leaves this Nothing, the element is skipped and the caller reads Nothing.
        ''' </summary>
        <DataMember(Name:="ClaimDOI", EmitDefaultValue:=False)>
        Public Property ClaimDOI As ClaimDOI

    End Class

    <MessageContract(WrapperName:="SaveClaimDOI.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveClaimDOI.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
