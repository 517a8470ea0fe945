' Carries a user id in the request and returns a collection of SecurityGroup items plus a Success
' flag in the response. The groups getter creates an empty collection on first read, and the
' serialization callbacks have no effect. The two message contracts wrap the data classes under
' named wrappers.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadSecurityGroupsForUser

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue False an id of 0 is not written, and the receiver sees 0 anyway
        ''' because that is the Int32 default.
        ''' </summary>
        <DataMember(Name:="UsersId", EmitDefaultValue:=False)> _
        Private m_UsersId As Int32
        Public Property UsersId() As Int32
            Get
                Return Me.m_UsersId
            End Get
            Set(value As Int32)
                Me.m_UsersId = value
            End Set
        End Property

    End Class

    <DataContract(), KnownType(GetType(SecurityGroup))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="SecurityGroups", EmitDefaultValue:=False)> _
        Private m_SecurityGroups As InsCollection(Of SecurityGroup)
        ''' <summary>
        ''' Never returns Nothing: a missing or Nothing-assigned collection is replaced by a new
        ''' empty one on read.
        ''' </summary>
        Public Property SecurityGroups() As InsCollection(Of SecurityGroup)
            Get
                If m_SecurityGroups Is Nothing Then
                    m_SecurityGroups = New InsCollection(Of SecurityGroup)()
                End If
                Return m_SecurityGroups
            End Get
            Set(value As InsCollection(Of SecurityGroup))
                m_SecurityGroups = value
            End Set
        End Property

        ''' <summary>
        ''' False is the default and is not written. A reply with no Success element deserializes as
        ''' False, so a missing flag reads the same as an explicit False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(value As Boolean)
                Me.m_Success = value
            End Set
        End Property

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)

        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)

        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)

        End Sub
    End Class

    <MessageContract(WrapperName:="LoadSecurityGroupsForUser.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="LoadSecurityGroupsForUser.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
