' Message contracts for loading user records. The request adds no fields to RequestDataBase, and
' the response returns a collection of Users.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAllUsers

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

    End Class

    <MessageContract(WrapperName:="LoadAllUsers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(Users))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Initialized empty for responses built in code. Because the serializer does not run field
        ''' initializers, a received response lacking this member returns Nothing here.
        ''' </summary>
        <DataMember(Name:="AllUsersRecords", EmitDefaultValue:=False)>
        Private m_AllUsersRecords As New InsCollection(Of Users)
        Public Property AllUsersRecords() As InsCollection(Of Users)
            Get
                Return m_AllUsersRecords
            End Get
            Set(ByVal value As InsCollection(Of Users))
                m_AllUsersRecords = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAllUsers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
