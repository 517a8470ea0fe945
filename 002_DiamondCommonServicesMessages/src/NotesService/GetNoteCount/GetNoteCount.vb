' Defines the WCF messages for counting notes. The request names what to count through a
' LoadNoteStruct and says whether system-generated notes count. The response returns normal,
' sticky and all-levels counts, plus the sticky note's title, text and urgent flag. Its
' serialization callbacks run in order around the serializer: blank strings become Nothing just
' before writing so they are omitted, are set back to String.Empty right after writing, and any
' still missing after reading become String.Empty.
Imports System.Xml.Serialization
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects.Notes

Namespace NotesService.GetNoteCount

    <DataContract()>
    Public Class RequestData
        Inherits RequestDataBase
               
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
        ''' EmitDefaultValue is on, so False is always written. The True initializer does not run
        ''' when the serializer builds the object from a message, so a message lacking this element
        ''' reads as False, not True.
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

    <DataContract()>
    Public Class ResponseData
        Inherits ResponseDataBase
        
        ''' <summary>
        ''' Zero counts here and in the other count fields are omitted from the message and read
        ''' back as 0.
        ''' </summary>
        <DataMember(Name:="NormalNoteCount", EmitDefaultValue:=False)>
        Private m_NormalNoteCount As Integer
        Public Property NormalNoteCount() As Integer
            Get
                Return m_NormalNoteCount
            End Get
            Set(ByVal value As Integer)
                m_NormalNoteCount = value
            End Set
        End Property

        <DataMember(Name:="StickyNoteCount", EmitDefaultValue:=False)>
        Private m_StickyNoteCount As Integer
        Public Property StickyNoteCount() As Integer
            Get
                Return m_StickyNoteCount
            End Get
            Set(ByVal value As Integer)
                m_StickyNoteCount = value
            End Set
        End Property

        ''' <summary>
        ''' The String.Empty initializer only holds for objects built in code; the callbacks below
        ''' keep the same value after serializing and deserializing.
        ''' </summary>
        <DataMember(Name:="StickyNoteTitle", EmitDefaultValue:=False)>
        Private m_StickyNoteTitle As String = String.Empty
        Public Property StickyNoteTitle() As String
            Get
                Return m_StickyNoteTitle
            End Get
            Set(ByVal value As String)
                m_StickyNoteTitle = value
            End Set
        End Property

        <DataMember(Name:="StickyNoteText", EmitDefaultValue:=False)>
        Private m_StickyNoteText As String = String.Empty
        Public Property StickyNoteText() As String
            Get
                Return m_StickyNoteText
            End Get
            Set(ByVal value As String)
                m_StickyNoteText = value
            End Set
        End Property

        <DataMember(Name:="StickyNoteUrgent", EmitDefaultValue:=False)>
        Protected m_StickyNoteUrgent As Boolean
        Public Property StickyNoteUrgent() As Boolean
            Get
                Return m_StickyNoteUrgent
            End Get
            Set(ByVal value As Boolean)
                ' Unlike the other setters, this one passes the value to the base class's
                ' SetFieldValue together with the property name instead of assigning the field
                ' directly.
                Me.SetFieldValue(m_StickyNoteUrgent, value, "StickyNoteUrgent", True)
            End Set
        End Property
        
        <DataMember(Name:="ClaimNoteAllLevelsCount", EmitDefaultValue:=False)>
        Private m_ClaimNoteAllLevelsCount As Integer
        Public Property ClaimNoteAllLevelsCount() As Integer
            Get
                Return m_ClaimNoteAllLevelsCount
            End Get
            Set(ByVal value As Integer)
                m_ClaimNoteAllLevelsCount = value
            End Set
        End Property

        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' An empty string is not the String default, so without this step "" or "   " would be
            ' written. Set to Nothing, it falls under EmitDefaultValue=False and is left out.
            If String.IsNullOrWhiteSpace(m_StickyNoteTitle) Then m_StickyNoteTitle = Nothing
            If String.IsNullOrWhiteSpace(m_StickyNoteText) Then m_StickyNoteText = Nothing
        End Sub

        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Restores the in-memory object after writing. For example, a title of "   " comes
            ' back as String.Empty, not as its original whitespace.
            If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
            If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty
        End Sub

        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' Field initializers do not run on deserialization, so an omitted title or text
            ' arrives as Nothing and is set to String.Empty here, and the getters never return
            ' Nothing.
            If m_StickyNoteTitle Is Nothing Then m_StickyNoteTitle = String.Empty
            If m_StickyNoteText Is Nothing Then m_StickyNoteText = String.Empty
        End Sub

    End Class

    <MessageContract(WrapperName:="GetNoteCount.Request")>
    Public Class Request
        Inherits RequestBase(Of RequestData)
    End Class

    <MessageContract(WrapperName:="GetNoteCount.Response")>
    Public Class Response
        Inherits ResponseBase(Of ResponseData)
    End Class

End Namespace
