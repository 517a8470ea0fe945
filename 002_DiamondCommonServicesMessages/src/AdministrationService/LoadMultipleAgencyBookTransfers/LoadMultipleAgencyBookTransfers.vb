' Declares the messages for loading the agency book transfers of a single agency. RequestData
' carries only the agency id, whereas the LoadAgencyBookTransfers request also filters by company,
' state and LOB. ResponseData returns an InsCollection of AgencyBookTransfer.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadMultipleAgencyBookTransfers

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted from the message when 0.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

    End Class

    <KnownType(GetType(AgencyBookTransfer)), DataContract> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Serialized only when not Nothing; an empty collection is still written.
        ''' </summary>
        <DataMember(Name:="AgencyBookTransfers", EmitDefaultValue:=False)> Public Property AgencyBookTransfers As InsCollection(Of AgencyBookTransfer)

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadMultipleAgencyBookTransfers.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadMultipleAgencyBookTransfers.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
