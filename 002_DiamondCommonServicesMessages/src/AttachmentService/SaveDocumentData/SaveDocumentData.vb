' Message pair for saving a document: the request sends one WordDocs object and the response
' returns a success flag together with a WordDocs object, wrapped by RequestBase and ResponseBase
' under the SaveDocumentData wrapper names.
Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.SaveDocumentData

    #Region " Data "

    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted when Nothing, so a request without a document still deserializes, with Document
        ''' left as Nothing.
        ''' </summary>
        <DataMember(Name:="Document", EmitDefaultValue:=False)> Private m_Document As WordDocs
        Public Property Document() As WordDocs
            Get
                Return Me.m_Document
            End Get
            Set(ByVal Value As WordDocs)
                Me.m_Document = Value
            End Set
        End Property

    End Class

    <DataContract()> Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="Success", EmitDefaultValue:=False)> Private m_Success As Boolean
        ''' <summary>
        ''' The response has its own Document member, separate from the request's; a False Success
        ''' or a Nothing Document is left out of the message.
        ''' </summary>
        <DataMember(Name:="Document", EmitDefaultValue:=False)> Private m_Document As WordDocs
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Success = Value
            End Set
        End Property
        Public Property Document() As WordDocs
            Get
                Return Me.m_Document
            End Get
            Set(ByVal Value As WordDocs)
                Me.m_Document = Value
            End Set
        End Property

    End Class

#End Region

    <MessageContract(WrapperName:="SaveDocumentData.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveDocumentData.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
