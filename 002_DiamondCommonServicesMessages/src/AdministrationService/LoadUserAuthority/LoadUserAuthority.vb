' Declares the messages for loading user authority records by authority id. The response returns
' an InsCollection of UsersAuthority.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadUserAuthority

    <DataContract> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The = 0 initializer equals the Integer default, so an id left unset is omitted from the
        ''' message.
        ''' </summary>
        <DataMember(Name:="AuthorityID", EmitDefaultValue:=False)> Public Property AuthorityID As Integer = 0
    End Class

    <KnownType(GetType(UsersAuthority)), DataContract> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' New gives a constructed response an empty collection to fill. Deserialization does not
        ''' run this initializer.
        ''' </summary>
        <DataMember(Name:="AuthorityRecords", EmitDefaultValue:=False)> Public Property AuthorityRecords As New InsCollection(Of UsersAuthority)
    End Class

    <MessageContract(WrapperName:="LoadUserAuthority.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadUserAuthority.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
