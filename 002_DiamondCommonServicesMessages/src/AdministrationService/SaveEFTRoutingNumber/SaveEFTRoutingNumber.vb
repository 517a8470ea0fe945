' Defines the SaveEFTRoutingNumber message pair: the request carries one EFTValidation to store,
' and the response returns an EFTValidation alongside a Success flag.
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.SaveEFTRoutingNumber


    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property EFTValidation As EFTValidation


    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property EFTValidation As EFTValidation

        ''' <summary>
        ''' False is omitted from the message, so an absent element and a False result both read
        ''' back as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="SaveEFTRoutingNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="SaveEFTRoutingNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)


    End Class

End Namespace
