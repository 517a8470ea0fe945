' Defines the WCF messages for switching a note's sticky state. The request sends the Note, and
' the response returns a Boolean Result together with a Note. Each is wrapped as a message
' contract under its own element name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Notes

Namespace NotesService.ToggleStickyNote
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A Nothing Note is omitted from the request.
        ''' </summary>
        <DataMember(Name:="Note", EmitDefaultValue:=False)>
        Private m_Note As Note

        Public Property Note() As Note
            Get
                Return m_Note
            End Get
            Set(ByVal value As Note)
                m_Note = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Registers Note as a known type for this response.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(Note))>
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' False is omitted, so a missing Result and an explicit False read the same.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)>
        Private m_Result As Boolean

        Public Property Result() As Boolean
            Get
                Return m_Result
            End Get
            Set(ByVal value As Boolean)
                m_Result = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing Note is left out of the reply and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="Note", EmitDefaultValue:=False)>
        Private m_Note As Note
        Public Property Note() As Note
            Get
                Return m_Note
            End Get
            Set(ByVal value As Note)
                m_Note = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="ToggleStickyNote.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="ToggleStickyNote.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
