' Declares the messages for loading phone records by agency, company and name-address source ids.
' RequestData carries the three ids and ResponseData returns an InsCollection of Phone, with each
' payload wrapped by a message contract under a fixed wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAllPhone

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

        ''' <summary>
        ''' The serialized element name is case-sensitive and matches "CompanyID" exactly as
        ''' written. Renaming it changes the contract callers must send.
        ''' </summary>
        <DataMember(Name:="CompanyID", EmitDefaultValue:=False)> Public Property CompanyID As Integer

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Public Property NameAddressSourceId As Integer

    End Class

    <KnownType(GetType(Phone))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A Nothing collection is left off the wire, while an empty one is still written.
        ''' </summary>
        <DataMember(Name:="Phones", EmitDefaultValue:=False)> Public Property Phones As InsCollection(Of Phone)


        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAllPhone.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAllPhone.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
