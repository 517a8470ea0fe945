Imports System.Runtime.Serialization
Imports System.ServiceModel

Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.WriteLetter

Namespace AttachmentService.SaveLetterTemplate

    #Region " Data "

    ''' <summary>
    ''' Request payload for saving a letter template. It adds one WordTemplate to whatever
    ''' RequestDataBase already serializes.
    ''' </summary>
    <DataContract()> Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted while Nothing, so the receiver sees Nothing rather than an empty template.
        ''' </summary>
        <DataMember(Name:="WordTemplate", EmitDefaultValue:=False)> Private m_WordTemplate As WordTemplate

        ''' <summary>
        ''' Plain pass-through to the serialized field, so assigning Nothing drops the element from
        ''' the outgoing message.
        ''' </summary>
        Public Property WordTemplate() As WordTemplate
            Get
                Return Me.m_WordTemplate
            End Get
            Set(ByVal Value As WordTemplate)
                Me.m_WordTemplate = Value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType lets the serializer accept AttachListItem instances wherever it meets a base-typed
    ''' member in this response, even though no member here declares that type.
    ''' </summary>
    <DataContract(), KnownType(GetType(Objects.Attachments.AttachListItem))> Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written, so a response without a Success element reads as False.
        ''' </summary>
        <DataMember(Name := "Success", EmitDefaultValue := False)> Private m_Success As Boolean
        ''' <summary>
        ''' Setting False cannot be told apart on the wire from never setting it.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return Me.m_Success
            End Get
            Set(ByVal Value As Boolean)
                Me.m_Success = Value
            End Set
        End Property
    End Class

#End Region

    ''' <summary>
    ''' WrapperName fixes the wrapper element of the message body. Everything else comes from
    ''' RequestBase(Of RequestData), so this class adds no members.
    ''' </summary>
    <MessageContract(WrapperName:="SaveLetterTemplate.Request")> _
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Mirrors Request under the response wrapper name. Renaming either wrapper breaks clients
    ''' bound to the old name.
    ''' </summary>
    <MessageContract(WrapperName:="SaveLetterTemplate.Response")> _
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
