' Builds the request and response messages for a user list lookup. The request carries filters for
' status type, login name, user id and relation type. The reply returns a collection of
' DiamondUsers items and an agency-administrator flag. Request data starts with -1 for the status
' filter and an empty login name, and its serialization callbacks keep a blank login name off the
' wire. OnSerializing turns it into Nothing, OnSerialized puts String.Empty back on the sender,
' and OnDeserialized does the same on the receiver. The message contracts at the end wrap both
' data classes.
Option Explicit On

Imports System.ComponentModel
Imports System.Runtime.Serialization
Imports Diamond.Common.Attributes
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.LoadAgencyUserList

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' DataContractSerializer does not run this constructor when it rebuilds the object, so
        ''' these defaults hold only on the side that creates the request; on the receiver, the
        ''' OnDeserialized callback covers LoginName.
        ''' </summary>
        Public Sub New()
            Me.m_UserStatusTypeId = -1
            Me.m_LoginName = String.Empty
        End Sub

        ''' <summary>
        ''' EmitDefaultValue True writes the value even when it is 0, so whatever the caller set,
        ''' including the -1 default, reaches the service.
        ''' </summary>
        <DataMember(Name:="UserStatusTypeId", EmitDefaultValue:=True)>
        Private m_UserStatusTypeId As Int32
        Public Property UserStatusTypeId() As Int32
            Get
                Return Me.m_UserStatusTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_UserStatusTypeId = value
            End Set
        End Property

        <DataField("login_name")>
        <DataMember(Name:="LoginName", EmitDefaultValue:=False)>
        Private m_LoginName As String
        Public Property LoginName() As String
            Get
                Return Me.m_LoginName
            End Get
            Set(ByVal value As String)
                Me.m_LoginName = value
            End Set
        End Property

        ''' <summary>
        ''' Omitted from the message when 0; the receiver then reads 0, since an Int32 field starts
        ''' at 0.
        ''' </summary>
        <DataMember(Name:="UserId", EmitDefaultValue:=False)>
        Private m_UserId As Int32
        Public Property UserId() As Int32
            Get
                Return Me.m_UserId
            End Get
            Set(ByVal value As Int32)
                Me.m_UserId = value
            End Set
        End Property

        <DataMember(Name:="UserAgencyRelationTypeId", EmitDefaultValue:=False)>
        Private m_UserAgencyRelationTypeId As Int32
        Public Property UserAgencyRelationTypeId() As Int32
            Get
                Return Me.m_UserAgencyRelationTypeId
            End Get
            Set(ByVal value As Int32)
                Me.m_UserAgencyRelationTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Example: a LoginName of "   " is set to Nothing here, so with EmitDefaultValue False no
        ''' LoginName element is written. OnSerializedMethod then sets it to String.Empty, so the
        ''' sender's object does not get the spaces back.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            '  When user not passing filter then do not send parameters to the service
            If String.IsNullOrWhiteSpace(Me.m_LoginName) Then Me.m_LoginName = Nothing
        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            '  After serialize, reinitialize filters to the proper state ( String.Empty )
            If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
        End Sub

        ''' <summary>
        ''' Because the constructor is skipped on deserialization, a message with no LoginName
        ''' element leaves the field Nothing; this puts String.Empty there instead.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            ' After deserializing we check for nothing in user name this will solve the problem with user does not entried any filter
            If Me.m_LoginName Is Nothing Then Me.m_LoginName = String.Empty
        End Sub

    End Class

    <DataContract(), KnownType(GetType(DiamondUsers))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="UserIsAgencyAdministrator", EmitDefaultValue:=False)>
        Private m_UserIsAgencyAdministrator As Boolean
        Public Property UserIsAgencyAdministrator() As Boolean
            Get
                Return Me.m_UserIsAgencyAdministrator
            End Get
            Set(ByVal value As Boolean)
                Me.m_UserIsAgencyAdministrator = value
            End Set
        End Property

        <DataMember(Name:="Users", EmitDefaultValue:=False)>
        Private m_Users As InsCollection(Of DiamondUsers)
        ''' <summary>
        ''' The serializer reads the field, not this getter, so a list that nobody touched is
        ''' omitted from the reply; once the getter has run, even an empty list is sent.
        ''' </summary>
        Public ReadOnly Property Users() As InsCollection(Of DiamondUsers)
            Get
                If Me.m_Users Is Nothing Then
                    Me.m_Users = New InsCollection(Of DiamondUsers)
                End If
                Return Me.m_Users
            End Get
        End Property

        ''' <summary>
        ''' These three callbacks take no action.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)

        End Sub

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyUserList.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <System.ServiceModel.MessageContract(WrapperName:="LoadAgencyUserList.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
