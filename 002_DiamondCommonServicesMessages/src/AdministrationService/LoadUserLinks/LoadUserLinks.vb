' Declares the messages for loading a user's links by user id and user category. The response
' collection is typed as UserLinkBase, and the KnownType attributes let the agency, client and
' employee link subtypes travel in it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadUserLinks

    <KnownType(GetType(UserCategory))>
    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="UserID", EmitDefaultValue:=False)> Public Property UserID As Integer = 0
        ''' <summary>
        ''' This member is an enum, so with EmitDefaultValue False it is omitted whenever its
        ''' underlying value is 0.
        ''' </summary>
        <DataMember(Name:="UserCategoryID", EmitDefaultValue:=False)> Public Property UserCategoryID As UserCategory
    End Class

    ''' <summary>
    ''' A new link subtype needs registering as a known type, here or elsewhere, before it can be
    ''' serialized inside UserLinkRecords.
    ''' </summary>
    <KnownType(GetType(UserLinkBase))> <KnownType(GetType(UserAgencyLink))> <KnownType(GetType(UserClientLink))> <KnownType(GetType(UserEmployeeLink))>
    <DataContract> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A constructed response starts with an empty collection, into which elements of any of
        ''' the registered link types can be added.
        ''' </summary>
        <DataMember(Name:="UserLinkRecords", EmitDefaultValue:=False)> Public Property UserLinkRecords As New InsCollection(Of UserLinkBase)
    End Class

    <MessageContract(WrapperName:="LoadUserLinks.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadUserLinks.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
