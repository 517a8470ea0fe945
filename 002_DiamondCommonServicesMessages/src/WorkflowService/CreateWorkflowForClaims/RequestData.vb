' Carries the inputs for creating workflows tied to a claim: a collection of workflow objects plus
' claim identifiers and note settings, all exposed as plain properties. Three serializer callbacks
' work as a set on the two string fields, dropping them from the payload when blank and making
' sure they are String.Empty rather than Nothing outside a serialization pass. The Workflows
' getter creates its collection on first read, so callers can add items without initialising it.
Imports System.Runtime.Serialization
Imports System.ServiceModel
Imports Diamond.Common.Objects

Namespace WorkflowService.CreateWorkflowForClaims

    ''' <summary>
    ''' KnownType registers the Workflow type with the serializer so that items of that type in the
    ''' collection can be written and read.
    ''' </summary>
    <DataContract(), KnownType(GetType(Objects.Workflow.Workflow))>
    Public Class RequestData
        Inherits RequestDataBase

        ''' <summary>
        ''' With EmitDefaultValue off, a collection never read through the getter is still Nothing
        ''' and is left out of the payload entirely.
        ''' </summary>
        <DataMember(Name:="Workflows", EmitDefaultValue:=False)>
        Private m_Workflows As InsCollection(Of Objects.Workflow.Workflow)
        <DataMember(Name:="ClaimNumber", EmitDefaultValue:=False)>
        Private m_ClaimNumber As String = String.Empty
        ''' <summary>
        ''' The integer identifiers are omitted when zero and deserialize as zero, so zero and
        ''' absent cannot be told apart.
        ''' </summary>
        <DataMember(Name:="ClaimControlId", EmitDefaultValue:=False)>
        Private m_ClaimControlId As Integer
        <DataMember(Name:="ClaimantNum", EmitDefaultValue:=False)>
        Private m_ClaimantNum As Integer
        <DataMember(Name:="ClaimFeatureNum", EmitDefaultValue:=False)>
        Private m_ClaimFeatureNum As Integer
        <DataMember(Name:="ClaimTransactionNum", EmitDefaultValue:=False)>
        Private m_ClaimTransactionNum As Integer
        <DataMember(Name:="NoteTitle", EmitDefaultValue:=False)>
        Private m_NoteTitle As String = String.Empty
        <DataMember(Name:="NotesTypeId", EmitDefaultValue:=False)>
        Private m_NotesTypeId As Integer

        Public Property Workflows() As InsCollection(Of Objects.Workflow.Workflow)
            Get
                ' Because of this lazy creation the getter never returns Nothing; after a payload
                ' with no Workflows element, the field stays Nothing until this first read.
                If (m_Workflows Is Nothing) Then m_Workflows = New InsCollection(Of Objects.Workflow.Workflow)
                Return m_Workflows
            End Get
            Set(ByVal value As InsCollection(Of Objects.Workflow.Workflow))
                m_Workflows = value
            End Set
        End Property
        Public Property ClaimNumber() As String
            Get
                Return m_ClaimNumber
            End Get
            Set(ByVal value As String)
                m_ClaimNumber = value
            End Set
        End Property
        Public Property ClaimControlId() As Integer
            Get
                Return m_ClaimControlId
            End Get
            Set(ByVal value As Integer)
                m_ClaimControlId = value
            End Set
        End Property
        Public Property ClaimantNum() As Integer
            Get
                Return m_ClaimantNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimantNum = value
            End Set
        End Property
        Public Property ClaimFeatureNum() As Integer
            Get
                Return m_ClaimFeatureNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimFeatureNum = value
            End Set
        End Property
        Public Property ClaimTransactionNum() As Integer
            Get
                Return m_ClaimTransactionNum
            End Get
            Set(ByVal value As Integer)
                m_ClaimTransactionNum = value
            End Set
        End Property
        Public Property NoteTitle() As String
            Get
                Return m_NoteTitle
            End Get
            Set(ByVal value As String)
                m_NoteTitle = value
            End Set
        End Property
        Public Property NotesTypeId() As Integer
            Get
                Return m_NotesTypeId
            End Get
            Set(ByVal value As Integer)
                m_NotesTypeId = value
            End Set
        End Property

        ''' <summary>
        ''' Runs before writing: a blank or whitespace-only value becomes Nothing so
        ''' EmitDefaultValue:=False drops it, for example a ClaimNumber of two spaces is not sent.
        ''' </summary>
        <System.Runtime.Serialization.OnSerializing()>
        Friend Sub OnSerializingMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (String.IsNullOrWhiteSpace(m_ClaimNumber)) Then m_ClaimNumber = Nothing
            If (String.IsNullOrWhiteSpace(m_NoteTitle)) Then m_NoteTitle = Nothing
        End Sub
        ''' <summary>
        ''' Runs after writing and puts String.Empty back, so the original whitespace is lost; a
        ''' ClaimNumber of two spaces ends up empty in the sender's object.
        ''' </summary>
        <System.Runtime.Serialization.OnSerialized()>
        Friend Sub OnSerializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
            If (m_NoteTitle Is Nothing) Then m_NoteTitle = String.Empty
        End Sub
        ''' <summary>
        ''' DataContractSerializer builds the object without running field initializers, so omitted
        ''' strings would stay Nothing; this restores the String.Empty a constructed instance starts
        ''' with.
        ''' </summary>
        <System.Runtime.Serialization.OnDeserialized()>
        Friend Sub OnDeserializedMethod(ByVal context As System.Runtime.Serialization.StreamingContext)
            If (m_ClaimNumber Is Nothing) Then m_ClaimNumber = String.Empty
            If (m_NoteTitle Is Nothing) Then m_NoteTitle = String.Empty
        End Sub
    End Class

End Namespace
