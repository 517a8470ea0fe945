' Message types for a create-letter call: RequestData carries the attachment keys, attachment
' type, document, parent identifiers and an optional letter file name, and ResponseData returns
' the new attachment id, a file name and the letter as bytes. Request and Response wrap these in
' messages named CreateLetter.Request and CreateLetter.Response. Members marked
' EmitDefaultValue:=False are left out of the payload while they hold their default, so a zero id
' or a Nothing reference is simply absent on the wire. RequestData's serialization callbacks send
' a blank LetterFileName as absent and leave String.Empty in its place after each write or read.
Imports Diamond.Common.Objects.Attachments
Imports System.Runtime.Serialization
Imports System.ServiceModel

Namespace AttachmentService.CreateLetter
    <DataContract()> _
    Public Class RequestData : Inherits RequestDataBase

#Region "Fields"

        ''' <summary>
        ''' Serialized under the name AttachmentKeys; a Nothing value is omitted from the payload
        ''' and reads back as Nothing.
        ''' </summary>
        <DataMember(Name:="AttachmentKeys", EmitDefaultValue:=False)> _
        Private m_AttachmentKeys As AttachKeys

        <DataMember(Name:="AttachmentTypeId", EmitDefaultValue:=False)> _
        Private m_AttachmentTypeId As Int32

        <DataMember(Name:="DocumentId", EmitDefaultValue:=False)> _
        Private m_DocumentId As Int32

        <DataMember(Name:="LetterFileName", EmitDefaultValue:=False)> _
        Private m_LetterFileName As String

        <DataMember(Name:="ParentId", EmitDefaultValue:=False)> _
        Private m_ParentId As Int32

        <DataMember(Name:="ParentNumber", EmitDefaultValue:=False)> _
        Private m_ParentNumber As Int32

#End Region

#Region "Properties"

        Public Property AttachmentKeys() As AttachKeys
            Get
                Return m_AttachmentKeys
            End Get
            Set(value As AttachKeys)
                m_AttachmentKeys = value
            End Set
        End Property

        Public Property AttachmentTypeId() As Int32
            Get
                Return m_AttachmentTypeId
            End Get
            Set(ByVal value As Int32)
                m_AttachmentTypeId = value
            End Set
        End Property

        Public Property DocumentId() As Int32
            Get
                Return m_DocumentId
            End Get
            Set(ByVal value As Int32)
                m_DocumentId = value
            End Set
        End Property

        Public Property LetterFileName() As String
            Get
                Return m_LetterFileName
            End Get
            Set(ByVal value As String)
                m_LetterFileName = value
            End Set
        End Property

        Public Property ParentId() As Int32
            Get
                Return m_ParentId
            End Get
            Set(ByVal value As Int32)
                m_ParentId = value
            End Set
        End Property

        Public Property ParentNumber() As Int32
            Get
                Return m_ParentNumber
            End Get
            Set(ByVal value As Int32)
                m_ParentNumber = value
            End Set
        End Property

#End Region

#Region "Serialization"

        <OnSerializing()> _
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            ' Blank here means Nothing, empty or whitespace: for example "  " becomes Nothing, so
            ' that EmitDefaultValue:=False drops the member from the payload.
            If String.IsNullOrWhiteSpace(Me.LetterFileName) Then
                'serialize null for m_LetterFileName field 
                Me.LetterFileName = Nothing
            End If
        End Sub

        <OnSerialized()> _
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            ' Runs after the write. A name blanked by OnSerializingMethod comes back as
            ' String.Empty, not as its former text, so "  " before serializing reads ""
            ' afterwards.
            If (Me.LetterFileName Is Nothing) Then
                'restore null m_LetterFileName field for this instance 
                Me.LetterFileName = String.Empty
            End If
        End Sub

        <OnDeserialized()> _
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            ' OnSerializingMethod also sends any blank name as absent, so that name arrives here
            ' as Nothing. After this runs, a received request never holds Nothing in
            ' LetterFileName.
            If (Me.LetterFileName Is Nothing) Then
                'If the request was serialized by an earlier version of this object, then 
                'the m_LetterFileName field will be set to null.  To protect consumers of 
                'this object, default m_LetterFileName to String.Empty 
                Me.LetterFileName = String.Empty
            End If
        End Sub

#End Region

    End Class

    ''' <summary>
    ''' There are no serialization callbacks here, so unlike the request, a LetterFileName left out
    ''' of the payload arrives as Nothing.
    ''' </summary>
    <DataContract()> _
    Public Class ResponseData : Inherits ResponseDataBase

#Region "Fields"

        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)> _
        Private m_AttachmentId As Int32

        <DataMember(Name:="LetterFileName", EmitDefaultValue:=False)> _
        Private m_LetterFileName As String

        ''' <summary>
        ''' Letter content as raw bytes; Nothing is omitted from the payload, while an empty array
        ''' is still written.
        ''' </summary>
        <DataMember(Name:="Result", EmitDefaultValue:=False)> _
        Private m_Result() As Byte

#End Region

#Region "Properties"

        Public Property AttachmentId() As Int32
            Get
                Return m_AttachmentId
            End Get
            Set(ByVal value As Int32)
                m_AttachmentId = value
            End Set
        End Property

        Public Property LetterFileName() As String
            Get
                Return m_LetterFileName
            End Get
            Set(ByVal value As String)
                m_LetterFileName = value
            End Set
        End Property

        Public Property Result() As Byte()
            Get
                Return m_Result
            End Get
            Set(ByVal value As Byte())
                m_Result = value
            End Set
        End Property

#End Region

    End Class

    ''' <summary>
    ''' Adds no members: its content comes from RequestBase(Of RequestData), typed to the
    ''' RequestData above, and WrapperName sets the name of the message wrapper element.
    ''' </summary>
    <MessageContract(WrapperName:="CreateLetter.Request")> _
    Public Class Request : Inherits RequestBase(Of RequestData)

    End Class

    <MessageContract(WrapperName:="CreateLetter.Response")> _
    Public Class Response : Inherits ResponseBase(Of ResponseData)

    End Class

End Namespace
