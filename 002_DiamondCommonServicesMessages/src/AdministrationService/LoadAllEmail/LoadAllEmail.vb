' Declares the messages for loading email addresses by agency id and name-address source id.
' RequestData carries the two ids and ResponseData returns an InsCollection of Email, each payload
' wrapped by a message contract with a fixed wrapper name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Policy.Agency

Namespace AdministrationService.LoadAllEmail

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' Both ids are omitted from the message when 0. The receiving side therefore cannot tell
        ''' an explicit 0 from a value that was never set.
        ''' </summary>
        <DataMember(Name:="AgencyId", EmitDefaultValue:=False)> Public Property AgencyId As Integer

        <DataMember(Name:="NameAddressSourceId", EmitDefaultValue:=False)> Public Property NameAddressSourceId As Integer

    End Class

    <KnownType(GetType(Email))> <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Left as Nothing, the collection is not serialized and arrives as Nothing rather than as
        ''' an empty collection.
        ''' </summary>
        <DataMember(Name:="EmailAddresses", EmitDefaultValue:=False)> Public Property EmailAddresses As InsCollection(Of Email)

        <OnSerializing()> Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAllEmail.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)

        Public Sub New()
        End Sub
    End Class

    <MessageContract(WrapperName:="LoadAllEmail.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)

        Public Sub New()
        End Sub
    End Class
End Namespace
