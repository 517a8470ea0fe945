' Message types for loading an attachment's content: RequestData carries the attachment id, and
' ResponseData returns the content as a MemoryStream. Request and Response wrap them as
' LoadAttachment.Request and LoadAttachment.Response.
Imports System.IO
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AttachmentService.LoadAttachment
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        <DataMember(Name:="Attachment_id", EmitDefaultValue:=False)> _
        Private m_Attachment_id As Int32

#End Region

#Region "Properties"

        Public Property Attachment_id() As Int32
            Get
                Return m_Attachment_id
            End Get
            Set(ByVal value As Int32)
                m_Attachment_id = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' The content travels as a serialized data member inside the response, not as a separate
        ''' message body. Nothing is omitted from the payload and reads back as Nothing, so callers
        ''' check for it before reading.
        ''' </summary>
        <DataMember(Name:="Attachment", EmitDefaultValue:=False)> _
        Private m_Attachment As MemoryStream

#End Region

#Region "Properties"

        Public Property Attachment() As MemoryStream
            Get
                Return m_Attachment
            End Get
            Set(ByVal value As MemoryStream)
                m_Attachment = value
            End Set
        End Property

#End Region

    End Class

    <MessageContract(WrapperName:="LoadAttachment.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="LoadAttachment.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
