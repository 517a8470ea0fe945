' Describes the messages for adding authority templates to one security group over a WCF service.
' The caller fills RequestData with the group id and the templates, and Request wraps that payload
' under the wrapper element name given on its MessageContract. Response carries a ResponseData
' whose only member is a success flag. DataContractSerializer reads and writes the private fields,
' not the properties, and every member is marked to skip default values, so a zero id, a false
' flag or a Nothing collection is left out of the message and arrives as the type default.
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Administration
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AdministrationService.AddAuthorityTemplatesToSecurityGroup
    <DataContract()>
    <System.Runtime.Serialization.KnownType(
        GetType(Diamond.Common.Objects.Administration.AuthorityTemplate))>
    Public Class RequestData
        Inherits RequestDataBase


        ''' <summary>
        ''' With EmitDefaultValue False an id of 0 is not written at all, and the receiver reads 0
        ''' again, so a sent 0 and a missing id look the same to the receiver.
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

        <DataMember(EmitDefaultValue:=False, Name:="AuthorityTemplates")>
        Private m_AuthorityTemplates As InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate)
        Public Property AuthorityTemplates As InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate)
            Get
                ' Creating the collection on first read keeps callers from getting Nothing. If no
                ' one reads it before sending, the field stays Nothing, is omitted from the
                ' message, and the receiver's getter supplies an empty collection.
                If m_AuthorityTemplates Is Nothing Then m_AuthorityTemplates = New InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate)
                Return m_AuthorityTemplates
            End Get
            Set(Value As InsCollection(Of Diamond.Common.Objects.Administration.AuthorityTemplate))
                m_AuthorityTemplates = Value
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

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase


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

    End Class

    <MessageContract(WrapperName:="AddAuthorityTemplatesToSecurityGroup.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="AddAuthorityTemplatesToSecurityGroup.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
