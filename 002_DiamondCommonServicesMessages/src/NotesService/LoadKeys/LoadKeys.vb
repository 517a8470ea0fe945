' Defines the WCF messages for loading note keys. The request carries a key count and the
' NoteKeyStruct for the starting level. The response returns a count with a collection of
' NoteKeyStruct values. Both data contracts travel inside message contracts wrapped as
' LoadKeys.LoadKeys.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects
Imports Diamond.Common.Objects.Notes

Namespace NotesService.LoadKeys

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' A KeysFound of 0 is omitted and reads back as 0, here and in the response.
        ''' </summary>
        <DataMember(Name:="KeysFound", EmitDefaultValue:=False)>
        Private m_KeysFound As Integer

        Public Property KeysFound() As Integer
            Get
                Return m_KeysFound
            End Get
            Set(ByVal value As Integer)
                m_KeysFound = value
            End Set
        End Property

        ''' <summary>
        ''' Left at its default, the starting-level struct is not sent.
        ''' </summary>
        <DataMember(Name:="InitialLevelNoteKeyStruct", EmitDefaultValue:=False)>
        Private m_InitialLevelNoteKeyStruct As NoteKeyStruct
        Public Property InitialLevelNoteKeyStruct() As NoteKeyStruct
            Get
                Return m_InitialLevelNoteKeyStruct
            End Get
            Set(value As NoteKeyStruct)
                m_InitialLevelNoteKeyStruct = value
            End Set
        End Property
    End Class

    ''' <summary>
    ''' Registers NoteKeyStruct with the serializer for the items carried in KeyStructs.
    ''' </summary>
    <DataContract()>
    <KnownType(GetType(NoteKeyStruct))>
    Public Class ResponseData
        Inherits ResponseDataBase

        <DataMember(Name:="KeysFound", EmitDefaultValue:=False)>
        Private m_KeysFound As Integer

        Public Property KeysFound() As Integer
            Get
                Return m_KeysFound
            End Get
            Set(ByVal value As Integer)
                m_KeysFound = value
            End Set
        End Property

        ''' <summary>
        ''' A Nothing collection is omitted from the reply, while any non-null collection, even an
        ''' empty one, is written, so a receiver can tell no list from an empty list.
        ''' </summary>
        <DataMember(Name:="KeyStructs", EmitDefaultValue:=False)>
        Private m_KeyStructs As InsCollection(Of NoteKeyStruct)

        Public Property KeyStructs() As InsCollection(Of NoteKeyStruct)
            Get
                Return m_KeyStructs
            End Get
            Set(ByVal value As InsCollection(Of NoteKeyStruct))
                m_KeyStructs = value
            End Set
        End Property

        ''' <summary>
        ''' The serializer calls these three hooks before writing, after writing and after reading.
        ''' Their bodies are empty, so they change nothing.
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

    <MessageContract(WrapperName:="LoadKeys.LoadKeys")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="LoadKeys.LoadKeys")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class
End Namespace
