' Defines the LoadEFTRoutingNumberList message pair: the request carries only the base request
' data, and the response returns the EFTValidation items.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadEFTRoutingNumberList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <DataContract()>
    <KnownType(GetType(EFTValidation))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' The New initializer runs only when code constructs the object; DataContractSerializer
        ''' skips constructors, so a deserialized response whose message lacked Items holds Nothing
        ''' here.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False)>
        Public Property Items As New InsCollection(Of EFTValidation)

    End Class

    <MessageContract(WrapperName:="LoadEFTRoutingNumberList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadEFTRoutingNumberList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
