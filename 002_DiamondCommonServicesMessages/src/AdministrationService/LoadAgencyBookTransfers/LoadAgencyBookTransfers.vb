' Declares the messages for loading agency book transfers filtered by company, state,
' line-of-business and agency ids. RequestData carries the four filter ids and ResponseData
' returns an InsCollection of AgencyBookTransfer. The Request and Response message contracts wrap
' each payload under a fixed wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration.EnumType

Imports Diamond.Common.Objects.Client
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAgencyBookTransfers

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue False, any of these four ids left at 0 is not written. The
        ''' receiver then reads 0, so 0 and "not set" look the same.
        ''' </summary>
        <DataMember(Name:="CompanyId", EmitDefaultValue:=False)> Public Property CompanyId As Integer

        <DataMember(Name:="StateId", EmitDefaultValue:=False)> Public Property StateId As Integer

        <DataMember(Name:="LobId", EmitDefaultValue:=False)> Public Property LobId As Integer

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

    End Class

    ''' <summary>
    ''' KnownType registers AgencyBookTransfer with the data contract serializer, so collection
    ''' elements of that type can be written and read back.
    ''' </summary>
    <KnownType(GetType(AgencyBookTransfer))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="AgencyBookTransfers", EmitDefaultValue:=False)> Public Property AgencyBookTransfers As InsCollection(Of AgencyBookTransfer)

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencyBookTransfers.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAgencyBookTransfers.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
