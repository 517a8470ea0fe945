' Maps a notes type row. The id, the enabled flag and the claims and client-communication flags
' are required, while the note template title and body are optional columns. A missing or NULL
' template column yields an empty string, so a row-loaded object never holds Nothing for either
' template. ToString yields the inherited Description for display.
Imports System.Data
Imports System.Runtime.Serialization

Namespace SystemData
    <DataContract(Namespace:="http://www.ralrolor.com/common/objects/1.0")> _
    <Serializable()> _
    Public Class NotesType
        Inherits GenericDescriptionSystemObject

#Region "Member Variables"

        <DataMember(Name:="NotesTypeId")> Private m_NotesTypeId As Integer
        <DataMember(Name:="Enabled")> Private m_Enabled As Boolean
        <DataMember(Name:="NoteTemplateNote")> Private m_NoteTemplateNote As String
        <DataMember(Name:="NoteTemplateTitle")> Private m_NoteTemplateTitle As String
        <DataMember(Name:="IncludeInClientCommunication")> Private m_IncludeInClientCommunication As Boolean
        ''' <summary>
        ''' The contract name is "exclude_for_claims", styled differently from the other members, so
        ''' serialized payloads and clients must use that exact name.
        ''' </summary>
        <DataMember(Name:="exclude_for_claims")> Private m_ExcludeForClaims As Boolean


#End Region

#Region "Constructors"

        Public Sub New()

        End Sub

        Public Sub New(ByVal drv As DataRowView)
            MyBase.New(drv.Row)
        End Sub

        Public Sub New(ByVal dr As DataRow)
            MyBase.New(dr)
        End Sub

#End Region


#Region "Public methods"

        Protected Overrides Sub LoadObjectSpecificFromDataRow(ByVal dr As DataRow)
            NotesTypeId = dr("notestype_id")
            ' Convert.ToBoolean turns 0/1 and "True"/"False" into a Boolean, while DBNull throws.
            Enabled = Convert.ToBoolean(dr("enabled"))
            ' Template columns may be absent from the result set. Checking Columns.Contains avoids
            ' the ArgumentException that indexing a missing column name would raise.
            If dr.Table.Columns.Contains("note_template_note") Then
                ' ToString maps a DBNull template to an empty string, matching the missing-column
                ' case.
                NoteTemplateNote = dr("note_template_note").ToString()
            Else
                NoteTemplateNote = String.Empty
            End If
            If dr.Table.Columns.Contains("note_template_title") Then
                NoteTemplateTitle = dr("note_template_title").ToString()
            Else
                NoteTemplateTitle = String.Empty
            End If
            ' If exclude_for_claims is NULL or missing, this line throws after the earlier
            ' properties are already set, and IncludeInClientCommunication keeps its prior value.
            ExcludeForClaims = Convert.ToBoolean(dr("exclude_for_claims"))
            IncludeInClientCommunication = Convert.ToBoolean(dr("include_in_client_communication"))
        End Sub

        ''' <summary>
        ''' Returns the inherited Description for display.
        ''' </summary>
        Public Overrides Function ToString() As String
            Return Description
        End Function

#End Region

#Region "Public properties"

        Public Property NotesTypeId() As Integer
            Get
                Return m_NotesTypeId
            End Get
            Set(ByVal value As Integer)
                m_NotesTypeId = value
            End Set
        End Property

        Public Property Enabled() As Boolean
            Get
                Return m_Enabled
            End Get
            Set(ByVal value As Boolean)
                m_Enabled = value
            End Set
        End Property


        Public Property NoteTemplateNote() As String
            Get
                Return m_NoteTemplateNote
            End Get
            Set(ByVal value As String)
                m_NoteTemplateNote = value
            End Set
        End Property

        Public Property NoteTemplateTitle() As String
            Get
                Return m_NoteTemplateTitle
            End Get
            Set(ByVal value As String)
                m_NoteTemplateTitle = value
            End Set
        End Property

        Public Property IncludeInClientCommunication() As Boolean
            Get
                Return m_IncludeInClientCommunication
            End Get
            Set(ByVal value As Boolean)
                m_IncludeInClientCommunication = value
            End Set
        End Property

        Public Property ExcludeForClaims() As Boolean
            Get
                Return m_ExcludeForClaims
            End Get
            Set(ByVal value As Boolean)
                m_ExcludeForClaims = value
            End Set
        End Property

#End Region

    End Class

End Namespace
