' Holds one attachment entry linked to a claim control id: its attachment id, comment flag, file
' name and description, each set through the inherited SetFieldValue. Data-contract callbacks
' bracket each serialization pass. Before writing, blank strings become Nothing so the serializer
' leaves them out. After writing or reading, Nothing becomes an empty string again, so callers see
' non-null text outside the pass.
Imports System.Runtime.Serialization
Imports Diamond.Common.Objects
Imports Diamond.Common.Attributes

Namespace Objects.Claims.ClaimControl
    <Serializable()>
    <DataContract([Namespace]:="http://www.ralrolor.com/common/objects/1.0", Name:="ClaimControlAttachment")>
    Public Class Attachment
        Inherits InsObject

        Public Sub New()
            MyBase.New()
        End Sub

#Region " Class Implementation "
        ''' <summary>
        ''' As with the other DataMember fields here, EmitDefaultValue:=False leaves a zero id out
        ''' of the serialized output, and a missing id reads back as zero.
        ''' </summary>
        <DataField("claimcontrol_id")>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Protected m_ClaimControlId As Int32
        Public Property ClaimControlId() As Int32
            Get
                Return (m_ClaimControlId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_ClaimControlId, Value, "ClaimControlId", True)
            End Set
        End Property

        <DataField("attachment_id")>
        <DataMember(Name:="AttachmentId", EmitDefaultValue:=False)>
        Protected m_AttachmentId As Int32
        Public Property AttachmentId() As Int32
            Get
                Return (m_AttachmentId)
            End Get
            Set(Value As Int32)
                SetFieldValue(m_AttachmentId, Value, "AttachmentId", True)
            End Set
        End Property

        <DataField("is_comment")>
        <DataMember(Name:="IsComent", EmitDefaultValue:=False)>
        Protected m_IsComent As Boolean
        Public Property IsComent() As Boolean
            Get
                Return (m_IsComent)
            End Get
            Set(Value As Boolean)
                SetFieldValue(m_IsComent, Value, "IsComent", True)
            End Set
        End Property

        <DataField("filename")>
        <DataMember(Name:="FileName", EmitDefaultValue:=False)>
        Protected m_FileName As String
        Public Property FileName() As String
            Get
                Return (m_FileName)
            End Get
            Set(Value As String)
                SetFieldValue(m_FileName, Value, "FileName", True)
            End Set
        End Property

        <DataField("dscr")>
        <DataMember(Name:="Description", EmitDefaultValue:=False)>
        Protected m_Description As String
        Public Property [Description]() As String
            Get
                Return (m_Description)
            End Get
            Set(Value As String)
                SetFieldValue(m_Description, Value, "Description", True)
            End Set
        End Property

        ''' <summary>
        ''' Neither field has DataMember, so the data-contract serializer neither writes nor reads
        ''' them, and a deserialized instance has both as Nothing.
        ''' </summary>
        Public GetBuffer As Byte()
        Public TreeNode As Object

        ''' <summary>
        ''' Runs just before writing. A whitespace-only value such as "  " becomes Nothing, so with
        ''' EmitDefaultValue:=False the element is omitted instead of being written as blank text.
        ''' </summary>
        <OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As StreamingContext)
            If String.IsNullOrWhiteSpace(m_FileName) Then m_FileName = Nothing
            If String.IsNullOrWhiteSpace(m_Description) Then m_Description = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and turns the Nothing set above into String.Empty, so a FileName of "
        ''' " leaves the pass as "" and not as its original spaces.
        ''' </summary>
        <OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub
        ''' <summary>
        ''' An element missing from the input leaves its field Nothing after reading; this sets it
        ''' to String.Empty, so both getters return non-null text right after deserialization.
        ''' </summary>
        <OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As StreamingContext)
            If m_FileName Is Nothing Then m_FileName = String.Empty
            If m_Description Is Nothing Then m_Description = String.Empty
        End Sub

#End Region
    End Class 'Attachment
End Namespace
