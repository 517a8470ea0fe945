' Message types for fetching letter templates: the request names a Level of type AttachmentType
' and an ID, and the response returns a collection of WordDocs. Request and Response wrap these as
' LoadLetterTemplate.Request and LoadLetterTemplate.Response. ResponseData exposes Documents as a
' read-only collection created on first use, so callers add to it rather than replace it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Enums.Attachments
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.LoadLetterTemplate
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' An enum member with EmitDefaultValue:=False is omitted while it holds the enum's zero
        ''' value, and it reads back as that value.
        ''' </summary>
        <DataMember(Name:="Level", EmitDefaultValue:=False)> _
        Private m_Level As AttachmentType

        <DataMember(Name:="ID", EmitDefaultValue:=False)> _
        Private m_ID As Integer

#End Region

#Region "Properties"

        Public Property Level() As AttachmentType
            Get
                Return m_Level
            End Get
            Set(ByVal value As AttachmentType)
                m_Level = value
            End Set
        End Property

        Public Property ID() As Integer
            Get
                Return m_ID
            End Get
            Set(ByVal value As Integer)
                m_ID = value
            End Set
        End Property

#End Region

    End Class

    <DataContract(), KnownType(GetType(WordDocs))>
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="Documents", EmitDefaultValue:=False)> _
        Private m_Documents As InsCollection(Of WordDocs)

#End Region

#Region "Properties"

        ''' <summary>
        ''' Created on first read because the data contract serializer skips constructors and field
        ''' initializers when it rebuilds the object. A response whose payload had no Documents
        ''' therefore still yields an empty collection rather than Nothing.
        ''' </summary>
        Public ReadOnly Property Documents() As InsCollection(Of WordDocs)
            Get
                If m_Documents Is Nothing Then
                    m_Documents = New InsCollection(Of WordDocs)
                End If
                Return m_Documents
            End Get
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

#End Region

    End Class

    <MessageContract(WrapperName:="LoadLetterTemplate.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadLetterTemplate.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
