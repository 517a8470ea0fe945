' Contracts for saving a collection of StateSubroPercentage entries. The list travels in
' RequestData inside Request. ResponseData adds nothing to ResponseDataBase, so the reply carries
' only what that base class holds.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Enums.Claims
Imports Diamond.Common.Objects.Claims
Imports Diamond.Common.Objects.Claims.ClaimControl

Namespace ClaimsService.SaveStateSubroPercentage

    <DataContract()>
    <KnownType(GetType(StateSubroPercentage))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing list is omitted from the message entirely, while an empty list is still sent
        ''' as an empty element.
        ''' </summary>
        <DataMember(Name:="States", EmitDefaultValue:=False)>
        Public Property States As InsCollection(Of StateSubroPercentage)

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

    End Class

    <MessageContract(WrapperName:="SaveStateSubroPercentage.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveStateSubroPercentage.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
