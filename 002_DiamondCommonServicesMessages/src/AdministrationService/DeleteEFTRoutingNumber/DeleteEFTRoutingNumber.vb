' Defines the DeleteEFTRoutingNumber message pair: the request carries one EFTValidation to
' remove, and the response reports a Success flag.
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.DeleteEFTRoutingNumber
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property EFTValidation As EFTValidation

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


        ''' <summary>
        ''' With EmitDefaultValue off, a False result is left out of the message entirely, so the
        ''' receiver reads False whether it was sent or the element is absent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Success As Boolean

    End Class

    <MessageContract(WrapperName:="DeleteEFTRoutingNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteEFTRoutingNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
