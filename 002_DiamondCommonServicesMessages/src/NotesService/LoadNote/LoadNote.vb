' Defines the WCF messages for loading one note by id: the request carries the note id and the
' response the loaded Note, each wrapped under its own element name.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Notes

Namespace NotesService.LoadNote
    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
        
        ''' <summary>
        ''' An id of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="NoteId", EmitDefaultValue:=False)>
        Private m_NoteId As Integer
        
        Public Property NoteId() As Integer
            Get
                Return m_NoteId
            End Get
            Set(ByVal value As Integer)
                m_NoteId = value
            End Set
        End Property        
    End Class

    ''' <summary>
    ''' Registers Note with the serializer for this response's Note member.
    ''' </summary>
    <DataContract()> 
    <KnownType(GetType(Note))>   
    Public Class ResponseData
        Inherits ResponseDataBase
        
        ''' <summary>
        ''' A Nothing Note is omitted from the reply, so the receiver reads the property as Nothing.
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
                        
        ''' <summary>
        ''' The serializing, serialized and deserialized hooks are wired to the serializer but
        ''' empty, so they leave the Note untouched.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext) 
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
        End Sub

    End Class

    <MessageContract(WrapperName:="LoadNote.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadNote.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
