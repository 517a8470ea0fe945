' Sends one SecurityGroup and returns a SecurityGroup together with a Success flag. The request
' property returns whatever was set, possibly Nothing. The response property creates a new default
' SecurityGroup when its field is Nothing.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.SaveSecurityGroup

    <DataContract()> _
    Public Class RequestData
        Inherits RequestDataBase

        <DataMember(Name:="SecurityGroup", EmitDefaultValue:=False)> _
        Private m_SecurityGroup As SecurityGroup
        ''' <summary>
        ''' No lazy creation: this returns Nothing until a group is assigned, and a Nothing group is
        ''' omitted from the message.
        ''' </summary>
        Public Property SecurityGroup() As SecurityGroup
            Get
                Return Me.m_SecurityGroup
            End Get
            Set(value As SecurityGroup)
                Me.m_SecurityGroup = value
            End Set
        End Property
    End Class

    <DataContract()> _
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="SecurityGroup", EmitDefaultValue:=False)> _
        Private m_SecurityGroup As SecurityGroup
        ''' <summary>
        ''' Reading this on a reply that carried no SecurityGroup element gives a new default
        ''' SecurityGroup instead of Nothing, so callers cannot use Nothing to detect that none came
        ''' back.
        ''' </summary>
        Public Property SecurityGroup() As SecurityGroup
            Get
                If m_SecurityGroup Is Nothing Then
                    m_SecurityGroup = New Objects.Administration.SecurityGroup()
                End If
                Return m_SecurityGroup
            End Get
            Set(value As SecurityGroup)
                m_SecurityGroup = value
            End Set
        End Property

        ''' <summary>
        ''' False is not written; a missing element also reads as False.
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

    <MessageContract(WrapperName:="SaveSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="SaveSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
