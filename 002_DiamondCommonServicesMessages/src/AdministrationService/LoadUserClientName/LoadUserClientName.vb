' Declares the messages for loading user client names by client id. The response returns an
' InsCollection of Name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadUserClientName

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A 0 client id is omitted from the message and arrives as 0.
        ''' </summary>
        <DataMember(Name:="ClientID", EmitDefaultValue:=False)> Public Property ClientID As Integer = 0

    End Class
    <KnownType(GetType(Name)), DataContract> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' Despite the singular member name, the payload is a collection of Name records, created
        ''' empty on construction.
        ''' </summary>
        <DataMember(Name:="UserClientNameRecord", EmitDefaultValue:=False)> Public Property UserClientNameRecord As New InsCollection(Of Name)
    End Class
    <MessageContract(WrapperName:="LoadUserClientName.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class
    <MessageContract(WrapperName:="LoadUserClientName.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
