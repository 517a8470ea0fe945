' Message types for deleting an attachment: the request names it both by Attachment_id and by
' AttachKeys, and the response reports a single Success flag. The data contract serializer reads
' and writes both data classes inside the DeleteAttachment.Request and DeleteAttachment.Response
' message wrappers.
Imports Diamond.Common.Objects.Attachments
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AttachmentService.DeleteAttachment
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' Under EmitDefaultValue:=False a zero id is left out of the payload and reads back as
        ''' zero, so a receiver cannot tell it from an id that was never sent.
        ''' </summary>
        <DataMember(Name:="Attachment_id", EmitDefaultValue:=False)> _
        Private m_Attachment_id As Int32

        <DataMember(Name:="Keys", EmitDefaultValue:=False)> _
        Private m_Keys As AttachKeys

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

        Public Property Keys() As AttachKeys
            Get
                Return m_Keys
            End Get
            Set(ByVal value As AttachKeys)
                m_Keys = value
            End Set
        End Property

#End Region

    End Class

    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        ''' <summary>
        ''' False is omitted from the payload, so a failed delete is sent as a response with no
        ''' Success element, and the receiver reads the default False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)> _
        Private m_Success As Boolean


#End Region

#Region "Properties"

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property
#End Region

    End Class

    <MessageContract(WrapperName:="DeleteAttachment.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="DeleteAttachment.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
