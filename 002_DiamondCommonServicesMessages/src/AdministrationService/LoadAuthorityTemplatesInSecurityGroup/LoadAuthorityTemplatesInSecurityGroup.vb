' Declares the payloads for reading the authority templates assigned to a security group.
' RequestData names the group by id, and ResponseData returns the templates together with a
' success flag. KnownType on ResponseData registers AuthorityTemplate so the serializer can read
' the items of the returned collection.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.LoadAuthorityTemplatesInSecurityGroup
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' An id of 0 is not serialized and reads back as 0 on the service side.
        ''' </summary>
        <DataMember(EmitDefaultValue:=False, Name:="SecurityGroupId")>
        Private m_SecurityGroupId As Integer
        Public Property SecurityGroupId As Integer
            Get
                Return m_SecurityGroupId
            End Get
            Set(Value As Integer)
                m_SecurityGroupId = Value
            End Set
        End Property

    End Class

    <DataContract()>
    <System.Runtime.Serialization.KnownType(
        GetType(Diamond.Common.Objects.Administration.AuthorityTemplate))>
    Public Class ResponseData
        Inherits ResponseDataBase


        <DataMember(EmitDefaultValue:=False, Name:="AuthorityTemplates")>
        Private m_AuthorityTemplates As InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate)
        Public Property AuthorityTemplates As InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate)
            Get
                ' Created lazily, so a response whose collection was never filled still gives
                ' callers an empty list rather than Nothing after deserialization.
                If m_AuthorityTemplates Is Nothing Then m_AuthorityTemplates = New InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate)
                Return m_AuthorityTemplates
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate))
                m_AuthorityTemplates = Value
            End Set
        End Property

        ''' <summary>
        ''' Omitted when False, so a reader that sees no element gets False, the same as a reported
        ''' failure.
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

End Namespace
