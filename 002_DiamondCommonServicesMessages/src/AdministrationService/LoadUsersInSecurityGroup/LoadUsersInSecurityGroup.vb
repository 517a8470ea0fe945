' Sends a security group id and returns a collection of DiamondUsers items along with a Success
' flag. The users getter creates an empty collection on first read, and the serialization
' callbacks do nothing. The two message contracts wrap the data classes under named wrappers.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadUsersInSecurityGroup

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is not written; the receiver reads 0 as the Int32 default.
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
    End Class

    <DataContract(), KnownType(GetType(DiamondUsers))> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Users", EmitDefaultValue:=False)> _
        Private m_Users As InsCollection(Of DiamondUsers)
        ''' <summary>
        ''' Returns a new empty collection when the field is Nothing, including after Nothing is
        ''' assigned. A field that is never read or set is omitted from the message, but an empty
        ''' collection made here is sent.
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
        ''' A False value is not written, so a missing Success element and an explicit False look
        ''' the same to the receiver.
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

    <MessageContract(WrapperName:="LoadUsersInSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="LoadUsersInSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
