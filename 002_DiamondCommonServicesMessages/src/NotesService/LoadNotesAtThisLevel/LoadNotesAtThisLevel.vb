' Defines the WCF messages for loading the notes at one level. The request carries a
' LoadNoteStruct, a NotesFound count and a switch for system-generated notes. The response returns
' a NotesFound count with a collection of NoteKeyStruct values. The messages are wrapped as
' LoadNotesAtThisLevel.Request and LoadNotesAtThisLevel.Response.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Notes

Namespace NotesService.LoadNotesAtThisLevel

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A NotesFound of 0 is omitted and reads back as 0.
        ''' </summary>
        <DataMember(Name:="NotesFound", EmitDefaultValue:=False)>
        Private m_NotesFound As Integer

        Public Property NotesFound() As Integer
            Get
                Return m_NotesFound
            End Get
            Set(ByVal value As Integer)
                m_NotesFound = value
            End Set
        End Property

        ''' <summary>
        ''' Left at its default, the load criteria are not sent.
        ''' </summary>
        <DataMember(Name:="LoadStruct", EmitDefaultValue:=False)>
        Private m_LoadStruct As LoadNoteStruct

        Public Property LoadStruct() As LoadNoteStruct
            Get
                Return m_LoadStruct
            End Get
            Set(ByVal value As LoadNoteStruct)
                m_LoadStruct = value
            End Set
        End Property

        ''' <summary>
        ''' Always written, even as False. The True initializer does not run for objects built by
        ''' the serializer, so a message lacking this element yields False rather than True.
        ''' </summary>
        <DataMember(Name:="IncludeSystemGeneratedNotes", EmitDefaultValue:=True)>
        Protected m_IncludeSystemGeneratedNotes As Boolean = True
        Public Property IncludeSystemGeneratedNotes() As Boolean
            Get
                Return m_IncludeSystemGeneratedNotes
            End Get
            Set(ByVal value As Boolean)
                m_IncludeSystemGeneratedNotes = value
            End Set
        End Property

    End Class

    ''' <summary>
    ''' Registers NoteKeyStruct with the serializer for the items in Notes.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(NoteKeyStruct))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="NotesFound", EmitDefaultValue:=False)>
        Private m_NotesFound As Integer

        Public Property NotesFound() As Integer
            Get
                Return m_NotesFound
            End Get
            Set(ByVal value As Integer)
                m_NotesFound = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing collection is left out of the reply; an empty one is still written.
        ''' </summary>
        <DataMember(Name:="Notes", EmitDefaultValue:=False)>
        Private m_Notes As InsCollection(Of NoteKeyStruct)

        Public Property Notes() As InsCollection(Of NoteKeyStruct)
            Get
                Return m_Notes
            End Get
            Set(value As InsCollection(Of NoteKeyStruct))
                m_Notes = value
            End Set
        End Property

        ''' <summary>
        ''' Called by the serializer around writing and after reading; the empty bodies change
        ''' nothing.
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

    <MessageContract(WrapperName:="LoadNotesAtThisLevel.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadNotesAtThisLevel.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
