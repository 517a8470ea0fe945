' Declares the messages for loading authority groups. The request carries nothing beyond its base
' type, and the response returns an InsCollection of AuthorityGroup.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration


Namespace AdministrationService.LoadAuthorityGroups

    <DataContract> Public Class RequestData
        Inherits RequestDataBase
    End Class

    <KnownType(GetType(AuthorityGroup)), DataContract> Public Class ResponseData
        Inherits ResponseDataBase
        ''' <summary>
        ''' The New initializer gives a constructed response an empty collection to fill.
        ''' Deserialization does not run it, so a collection sent as Nothing arrives as Nothing.
        ''' </summary>
        <DataMember(Name:="AuthorityGroupRecords", EmitDefaultValue:=False)> Public Property AuthorityGroupRecords As New InsCollection(Of AuthorityGroup)
    End Class

    <MessageContract(WrapperName:="LoadAuthorityGroups.Request")> Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadAuthorityGroups.Response")> Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
