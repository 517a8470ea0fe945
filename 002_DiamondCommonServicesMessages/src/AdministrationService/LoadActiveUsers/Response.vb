' Defines the reply listing active users: ResponseData holds an InsCollection of Users under the
' wire name ActiveUsers, and Response wraps it as LoadActiveUsers.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace AdministrationService.LoadActiveUsers
    <DataContract(), KnownType(GetType(Common.Objects.Administration.Users))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="ActiveUsers", EmitDefaultValue:=False)> _
        Private m_ActiveUsers As New InsCollection(Of Common.Objects.Administration.Users)

        Public Property ActiveUsers() As InsCollection(Of Common.Objects.Administration.Users)
            Get
                Return Me.m_ActiveUsers
            End Get
            Set(ByVal value As InsCollection(Of Common.Objects.Administration.Users))
                Me.m_ActiveUsers = value
            End Set
        End Property

    End Class

    <MessageContract(WrapperName:="LoadActiveUsers.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
