' Message contracts for the LoadAllOtherUsers operation. RequestData carries a UserID, and
' ResponseData returns a collection of Users under the wire name AllOtherUsersRecords.
Imports System.Runtime.Serialization
Imports System.ServiceModel


Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAllOtherUsers

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' The explicit = 0 only repeats the Integer default. With EmitDefaultValue False, a UserID
        ''' of 0 is not sent, so the receiver gets 0 by default rather than from the message.
        ''' </summary>
        <DataMember(Name:="UserID", EmitDefaultValue:=False)>
        Private m_UserID As Integer = 0
        Public Property UserID() As Integer
            Get
                Return m_UserID
            End Get
            Set(ByVal value As Integer)
                m_UserID = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadAllOtherUsers.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <DataContract()>
    <KnownType(GetType(Users))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' Empty when the response is created in code; Nothing after reading a message that omitted
        ''' this member.
        ''' </summary>
        <DataMember(Name:="AllOtherUsersRecords", EmitDefaultValue:=False)>
        Private m_AllOtherUsersRecords As New InsCollection(Of Users)
        Public Property AllOtherUsersRecords() As InsCollection(Of Users)
            Get
                Return m_AllOtherUsersRecords
            End Get
            Set(ByVal value As InsCollection(Of Users))
                m_AllOtherUsersRecords = value
            End Set
        End Property


    End Class

    <MessageContract(WrapperName:="LoadAllOtherUsers.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
