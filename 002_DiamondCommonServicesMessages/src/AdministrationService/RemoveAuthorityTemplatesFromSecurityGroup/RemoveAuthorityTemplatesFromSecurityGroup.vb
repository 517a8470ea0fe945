' Sends a security group id with a collection of AuthorityTemplate items and returns a Success
' flag. The template collection is created empty on first read, so callers can add items without
' creating it first. The request callbacks take no action.
Option Strict On
Option Explicit On

Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration

Namespace AdministrationService.RemoveAuthorityTemplatesFromSecurityGroup
    ''' <summary>
    ''' KnownType registers AuthorityTemplate with the serializer for the items of the request's
    ''' collection.
    ''' </summary>
    <DataContract(), KnownType(GetType(AuthorityTemplate))> _
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' An id of 0 is omitted from the message and reads back as 0 on the receiver.
        ''' </summary>
        <DataMember(Name:="SecurityGroupId", EmitDefaultValue:=False)>
        Private m_SecurityGroupId As Int32
        Public Property SecurityGroupId() As Int32
            Get
                Return Me.m_SecurityGroupId
            End Get
            Set(value As Int32)
                Me.m_SecurityGroupId = value
            End Set
        End Property

        <DataMember(Name:="AuthorityTemplates", EmitDefaultValue:=False)>
        Private m_AuthorityTemplates As InsCollection(Of AuthorityTemplate)
        ''' <summary>
        ''' The serializer uses the field, so an untouched collection is omitted. Once this getter
        ''' has run, an empty collection is still sent, and assigning Nothing only lasts until the
        ''' next read.
        ''' </summary>
        Public Property AuthorityTemplates() As InsCollection(Of AuthorityTemplate)
            Get
                If m_AuthorityTemplates Is Nothing Then
                    m_AuthorityTemplates = New InsCollection(Of AuthorityTemplate)()
                End If
                Return m_AuthorityTemplates
            End Get
            Set(value As InsCollection(Of AuthorityTemplate))
                m_AuthorityTemplates = value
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

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' With EmitDefaultValue False, a False result is never written, so the receiver cannot
        ''' tell it from a missing element.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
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

    <MessageContract(WrapperName:="RemoveAuthorityTemplatesFromSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

        ' Empty class body.

    End Class

    <MessageContract(WrapperName:="RemoveAuthorityTemplatesFromSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

        ' Empty class body.

    End Class

End Namespace
