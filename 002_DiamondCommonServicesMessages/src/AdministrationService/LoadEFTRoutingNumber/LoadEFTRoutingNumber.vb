' Defines the LoadEFTRoutingNumber message pair: a routing number string goes in, and one
' EFTValidation comes back.
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadEFTRoutingNumber

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Auto-property members use the property name as the wire name; a Nothing string is
        ''' omitted, while an empty string is still sent.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property RoutingNumber As String

    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(EmitDefaultValue:=False)>
        Public Property EFTValidation As EFTValidation
    End Class

    <MessageContract(WrapperName:="LoadEFTRoutingNumber.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEFTRoutingNumber.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
