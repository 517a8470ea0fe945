' Declares the messages for loading available producers for one agency id. The response returns an
' InsCollection of AgencyBookProducer, and both payloads are wrapped by message contracts with
' fixed wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAvailableProducers

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Omitted from the message when 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

    End Class

    <KnownType(GetType(AgencyBookProducer))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Its elements are AgencyBookProducer, registered by the KnownType above so the serializer
        ''' accepts them.
        ''' </summary>
        <DataMember(Name:="AvailableProducers", EmitDefaultValue:=False)> Public Property AvailableProducers As InsCollection(Of AgencyBookProducer)

    End Class

    <MessageContract(WrapperName:="LoadAvailableProducers.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAvailableProducers.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
