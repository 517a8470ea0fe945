Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports System.Xml.Serialization

Namespace NotesService.DeleteNote
    ''' <summary>
    ''' Body of the DeleteNote.Request message: it adds a single note id to what RequestDataBase
    ''' carries.
    ''' </summary>
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Omitted when 0; the service then sees 0, the same as an unset id.
        ''' </summary>
        <DataMember(Name:="NoteId", EmitDefaultValue:=False)>
        Private m_NoteId As Integer
        ''' <summary>
        ''' The DataMember attribute sits on the private field, so the data contract serializer
        ''' reads m_NoteId directly; this property only passes values through, with no check on zero
        ''' or negative ids.
        ''' </summary>
        Public Property NoteId() As Integer
            Get
                Return m_NoteId
            End Get
            Set(ByVal value As Integer)
                m_NoteId = value
            End Set
        End Property
    End Class

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is not written; a missing Success reads as False.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean
        ''' <summary>
        ''' Plain pass-through to m_Success, which is what actually gets serialized.
        ''' </summary>
        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(value As Boolean)
                m_Success = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Wraps the message body in an element named DeleteNote.Request; the generic base fixes
    ''' RequestData as its body type.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteNote.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    ''' <summary>
    ''' Mirrors Request, wrapping ResponseData under the element name DeleteNote.Response.
    ''' </summary>
    <MessageContract(WrapperName:="DeleteNote.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
