' Carries the request and reply for loading security groups. RequestData sends a user id, and
' ResponseData returns an InsCollection of SecurityGroup objects plus a success flag, each wrapped
' by the Request and Response message contracts. SecurityGroup is registered as a known type so
' the serializer can build the returned items.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadSecurityGroups
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' EmitDefaultValue False keeps a 0 user id out of the message, and the receiver then sees
        ''' 0.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="UsersId")>
        Private m_UsersId As Integer
        Public Property UsersId As Integer
            Get
                Return m_UsersId
            End Get
            Set(Value As Integer)
                m_UsersId = Value
            End Set
        End Property

    End Class

    <DataContract()>
    <System.Runtime.Serialization.KnownType(GetType(Diamond.Common.Objects.Administration.SecurityGroup))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(EmitDefaultValue:=False, Name:="SecurityGroups")>
        Private m_SecurityGroups As InsCollection(Of Diamond.Common.Objects.Administration.SecurityGroup)
        Public Property SecurityGroups As InsCollection(Of Diamond.Common.Objects.Administration.SecurityGroup)
            Get
                ' The getter replaces Nothing with an empty collection, so callers can loop over
                ' SecurityGroups even when the service sent none.
                If m_SecurityGroups Is Nothing Then m_SecurityGroups = New InsCollection(Of Diamond.Common.Objects.Administration.SecurityGroup)
                Return m_SecurityGroups
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Administration.SecurityGroup))
                m_SecurityGroups = Value
            End Set
        End Property

        ''' <summary>
        ''' A False flag is never serialized, and its absence deserializes as False.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="Success")>
        Private m_Success As Boolean
        Public Property Success As Boolean
            Get
                Return m_Success
            End Get
            Set(Value As Boolean)
                m_Success = Value
            End Set
        End Property

        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(context As StreamingContext)
        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadSecurityGroups.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    ''' <summary>
    ''' WrapperName fixes the element name that wraps the response body, so both ends must agree on
    ''' it.
    ''' </summary>
    <MessageContract(WrapperName:="LoadSecurityGroups.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
