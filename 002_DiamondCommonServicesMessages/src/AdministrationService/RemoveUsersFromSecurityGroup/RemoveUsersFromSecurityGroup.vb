' Sends a security group id with a collection of DiamondUsers items and returns a Success flag.
' The users collection is created empty on first read, so callers add to it directly. The
' request's serialization callbacks do nothing.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.RemoveUsersFromSecurityGroup

    <DataContract(), KnownType(GetType(DiamondUsers))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the message; the receiver's field then stays 0.
        ''' </summary>
        <DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)> _
        Private m_SecurityGroupId As Int32
        Public Property SecurityGroupId() As Int32
            Get
                Return Me.m_SecurityGroupId
            End Get
            Set(value As Int32)
                Me.m_SecurityGroupId = value
            End Set
        End Property

        <DataMember(Name:="Users", EmitDefaultValue:=False)> _
        Private m_Users As InsCollection(Of DiamondUsers)
        ''' <summary>
        ''' Never returns Nothing, and an assignment of Nothing is undone by the next read. A field
        ''' that was never read is omitted from the message, while a collection created here is sent
        ''' even when empty.
        ''' </summary>
        Public Property Users() As InsCollection(Of DiamondUsers)
            Get
                If m_Users Is Nothing Then
                    m_Users = New InsCollection(Of DiamondUsers)()
                End If
                Return m_Users
            End Get
            Set(value As InsCollection(Of DiamondUsers))
                m_Users = value
            End Set
        End Property

        ''' <summary>
        ''' These three callbacks take no action.
        ''' </summary>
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

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so the receiver sees False both for an explicit False and for a
        ''' missing element.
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

    End Class

    <MessageContract(WrapperName:="RemoveUsersFromSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="RemoveUsersFromSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
