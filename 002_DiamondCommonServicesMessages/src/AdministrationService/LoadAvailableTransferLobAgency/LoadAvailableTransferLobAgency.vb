' Declares the messages for loading AgencyLob records available for transfer from one agency id to
' another. RequestData carries the source and target agency ids and ResponseData returns an
' InsCollection of AgencyLob. The message contracts add no fields of their own.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAvailableTransferLobAgency

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A 0 in either FromAgencyId or ToAgencyId is omitted from the message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="FromAgencyId", EmitDefaultValue:=False)> Public Property FromAgencyId As Integer


        <DataMember(Name:="ToAgencyId", EmitDefaultValue:=False)> Public Property ToAgencyId As Integer

    End Class

    <KnownType(GetType(AgencyLob)), DataContract> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' When Nothing, this member is absent from the wire and deserializes as Nothing, so
        ''' callers should test for it before iterating.
        ''' </summary>
        <DataMember(Name:="AvailableTransferLobs", EmitDefaultValue:=False)> Public Property AvailableTransferLobs As InsCollection(Of AgencyLob)

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAvailableTransferLobAgency.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAvailableTransferLobAgency.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
