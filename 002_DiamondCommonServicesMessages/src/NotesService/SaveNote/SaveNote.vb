' Defines the WCF messages for saving a note. The request sends a NoteKeyStruct, and the response
' returns a success flag together with a NoteKeyStruct. The messages are wrapped under
' SaveNote.Request and SaveNote.Response.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Notes

Namespace NotesService.SaveNote

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' Left at its default, the struct is omitted from the request because EmitDefaultValue is
        ''' off.
        ''' </summary>
        <DataMember(Name:="NoteStruct", EmitDefaultValue:=False)>
        Private m_NoteStruct As NoteKeyStruct

        Public Property NoteStruct() As NoteKeyStruct
            Get
                Return m_NoteStruct
            End Get
            Set(ByVal value As NoteKeyStruct)
                m_NoteStruct = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' KnownType registers Note with the serializer, so a Note instance can be carried in this
    ''' response where a member's declared type is not Note itself.
    ''' </summary>
    <DataContract()> 
    <KnownType(GetType(Note))>   
    Public Class ResponseData
        Inherits ResponseDataBase

        ''' <summary>
        ''' A False Success is not written, so a missing element and a failure read the same.
        ''' </summary>
        <DataMember(Name:="Success", EmitDefaultValue:=False)>
        Private m_Success As Boolean

        Public Property Success() As Boolean
            Get
                Return m_Success
            End Get
            Set(ByVal value As Boolean)
                m_Success = value
            End Set
        End Property

        ''' <summary>
        ''' Left at its default, the returned struct is omitted from the reply.
        ''' </summary>
        <DataMember(Name:="NoteStruct", EmitDefaultValue:=False)>
        Private m_NoteStruct As NoteKeyStruct

        Public Property NoteStruct() As NoteKeyStruct
            Get
                Return m_NoteStruct
            End Get
            Set(ByVal value As NoteKeyStruct)
                m_NoteStruct = value
            End Set
        End Property
    End Class

    <MessageContract(WrapperName:="SaveNote.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="SaveNote.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
